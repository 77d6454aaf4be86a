' Holds SaveExcisePayment, the helper that fills and saves an excise payment through its window,
' which the reopening tests also call. It also checks that such a payment appears under the type
' name Excise Payment in the voucher list.
Imports BELMEVEL.UI

''' <summary>An excise payment (012 frmExcisePymtRcptNew, voucher type 304) named by its type in the voucher list (012 frmEditVouchers).</summary>
<Collection("Company")>
Public Class ExcisePaymentTypeNameTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Opens the excise payment window from the gallery, enters party, narration and one duty line (ledger, description, amount), saves it (No to the counterfoil question); the window.</summary>
    Friend Shared Function SaveExcisePayment(ByVal main As MDIMain, ByVal party As String, ByVal narration As String, ByVal duty As String, ByVal description As String, ByVal amount As String) As Form
        Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Excise Payment")
        CType(Field(f, "Cbo_PartyLedgerList"), ComboBox).Text = party
        f.Controls.Find("txt_Narration", True).Single().Text = narration
        OtherVoucherWindowsTests.Enter(f, "grd", 1, 1, duty)
        ' An empty description skips cell (1, 2), leaving whatever the window puts there.
        If description <> "" Then OtherVoucherWindowsTests.Enter(f, "grd", 1, 2, description)
        OtherVoucherWindowsTests.Enter(f, "grd", 1, 3, amount)
        ' The handler closes each dialog the save raises, so Save returns without waiting on the
        ' user.
        VoucherJobsTests.Answering(Sub(d) d.Close(), Sub() CType(f.Controls.Find("btnSave", True).Single(), Button).PerformClick())
        ' The window is returned still open, so callers can keep working in it or exclude it when
        ' looking for a reopened one.
        Return f
    End Function

    <Fact>
    Public Sub ASavedExcisePaymentIsListedAsAnExcisePayment()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Duty Bank N', 220)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Excise Duty N', 140)")
        VoucherJobsTests.WithMain(Sub(main)
                                      main.Show()
                                      SaveExcisePayment(main, "Duty Bank N", "Duty named", "Excise Duty N", "", "75")

                                      Dim list As DataGridView = CType(OtherVoucherWindowsTests.OpenFromGallery(main, "frmEditVouchers").Controls.Find("grd", True).Single(), DataGridView)
                                      ' Single throws unless exactly one listed row carries the
                                      ' narration, so that narration must be unique in HomeCo.
                                      Dim row As DataGridViewRow = list.Rows.Cast(Of DataGridViewRow)().Single(Function(r) Convert.ToString(r.Cells("Narration").Value) = "Duty named")
                                      Assert.Equal("Excise Payment", Convert.ToString(row.Cells("VoucherType").Value))
                                  End Sub)
    End Sub
End Class
