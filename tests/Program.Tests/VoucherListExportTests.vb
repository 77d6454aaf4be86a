' Opens the voucher list through OtherVoucherWindowsTests.OpenFromGallery, checks the formats in
' its Export menu and exports as Text. The save dialog is answered with a temporary file name, and
' the test then looks for a seeded voucher's reference in that file. Answering wraps the whole run
' of the main window, because the save dialog opens from the menu click inside it.
Imports System.IO

''' <summary>The voucher list (012 frmEditVouchers, "frmEditVouchers" in the vouchers gallery) and its Export menu.</summary>
<Collection("Company")>
Public Class VoucherListExportTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    Private Shared Function All(ByVal c As Control) As IEnumerable(Of Control)
        ' Yields every descendant control depth-first, each one before its own children.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) New Control() {x}.Concat(All(x)))
    End Function

    <Fact>
    Public Sub TheExportMenuOffersItsSixFormatsAndTextWritesTheListToTheChosenFile()
        db.Execute("HomeCo", "INSERT INTO Vouchers (VoucherTypesID, VoucherDate, EntityType, VoucherNumber, Reference) VALUES (1, '2027-06-12', 'Payment', 'P-EXP', 'EXPORT-ME')")
        Dim file As String = Path.Combine(Path.GetTempPath(), "voucherlist-" & Guid.NewGuid().ToString("N") & ".txt")
        Answering(Sub(d)
                      ' The save dialog: the file name box (beside "File name:") and Save.
                      All(d).OfType(Of ComboBox)().Single(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                      All(d).OfType(Of Button)().Single(Function(b) b.Text = "Save").PerformClick()
                  End Sub,
                  Sub() ScreenDriving.WithMain(
                      Sub(main)
                          Dim list As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "frmEditVouchers")
                          Dim export As ToolStripMenuItem = All(list).OfType(Of MenuStrip)().SelectMany(Function(m) m.Items.OfType(Of ToolStripMenuItem)()).Single(Function(i) i.Text = "E&xport")
                          export.ShowDropDown()
                          Assert.Equal(New String() {"Microsoft Excel", "Adobe PDF", "HTML", "MHT", "RTF", "Text"}, export.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToArray())
                          export.DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Text").PerformClick()
                      End Sub))
        ' The seeded Reference must appear in the written text.
        Assert.Contains("EXPORT-ME", System.IO.File.ReadAllText(file))
    End Sub
End Class
