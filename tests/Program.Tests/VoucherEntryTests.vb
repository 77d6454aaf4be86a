' Drives the voucher window as a user would: OpenVoucher opens a voucher type from the main
' window's gallery and dates it, Enter types into one grid cell at a time, and Ctrl+A saves. Each
' test then reads the company database to see what was stored. VoucherJobsTests also calls
' OpenVoucher and Enter, so both rely on there being one visible voucher window at a time. In the
' grid, column 3 takes the ledger, column 8 the debit amount and column 9 the credit amount, as
' the saved DeemedPositive flags show.
Imports System.Data
Imports System.Reflection
Imports BELMEVEL
Imports BELMEVEL.UI

''' <summary>A voucher entered in the voucher window (012 frmVoucher) and saved through 007's Voucher.</summary>
<Collection("Company")>
Public Class VoucherEntryTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Opens the voucher type's window from the vouchers gallery (Alt+T) and dates it.</summary>
    Friend Shared Function OpenVoucher(ByVal main As MDIMain, ByVal typeName As String) As Form
        main.Show()
        Application.DoEvents()
        OpenGalleryEntry(Of TransactionForm)(main, Keys.Alt Or Keys.T, typeName)
        ' Single throws if a voucher window from an earlier step is still visible, so callers
        ' close one before opening the next.
        Dim voucher As Form = main.MdiChildren.Single(Function(f) f.GetType().Name = "frmVoucher" AndAlso f.Visible)
        ' The date is typed day first; the first test reads it back as 2026-11-30.
        voucher.Controls.Find("DTP_VoucherDate", True).Single().Text = "30/11/2026"
        Return voucher
    End Function


    ''' <summary>Types text into the entry grid's cell as a user does (edit, type, Enter).</summary>
    Friend Shared Sub Enter(ByVal voucher As Form, ByVal row As Integer, ByVal col As Integer, ByVal text As String)
        Dim grd As GridExtensions.DataEntryGrid = CType(voucher.Controls.Find("grd", True).Single(), GridExtensions.DataEntryGrid)
        grd.CurrentCell.MoveTo(row, col)
        ' StartEdit puts the cell's TextBox editor into the grid, and the next line expects it to
        ' be the grid's only TextBox.
        grd.CurrentCell.StartEdit()
        grd.Controls.OfType(Of TextBox)().Single().Text = text
        ' ConfirmChanges returns False when the cell refuses the text; passing the text as the
        ' message names the refused value when the assertion fails.
        Assert.True(grd.CurrentCell.ConfirmChanges(), text)
    End Sub

    <Fact>
    Public Sub APaymentEnteredInTheVoucherWindowIsSavedWithItsDebitAndCreditLines()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Electricity')", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Cash', 210)")
        WithMain(Sub(main)
                     Dim voucher As Form = OpenVoucher(main, "Payment")
                     voucher.Controls.Find("txt_Narration", True).Single().Text = "Power bill for November"
                     Enter(voucher, 1, 3, "Electricity")
                     Enter(voucher, 1, 8, "480.50")
                     Enter(voucher, 2, 3, "Cash")
                     Enter(voucher, 2, 9, "480.50")
                     Press(voucher, Keys.Control Or Keys.A)

                     ' Ordering by allocation ID lists the lines in the order they were entered,
                     ' each formatted as type, type ID, date, ledger, amount and side.
                     Dim lines As String() = db.Query("HomeCo", "SELECT v.EntityType, v.VoucherTypesID, v.VoucherDate, l.Name, a.Amount, a.DeemedPositive FROM Vouchers v INNER JOIN AccountingAllocations a ON a.VouchersID = v.VouchersID INNER JOIN LEDGER l ON l.ID = a.LedgerID WHERE v.Narration = 'Power bill for November' ORDER BY a.AccountingAllocationsID").Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0} {1} {2:yyyy-MM-dd} {3} {4:0.00} {5}", r(0), r(1), CDate(r(2)), r(3), CDec(r(4)), CBool(r(5)))).ToArray()
                     Assert.Equal(New String() {"Payment 1 2026-11-30 Electricity 480.50 True", "Payment 1 2026-11-30 Cash 480.50 False"}, lines)
                 End Sub, show:=False)
    End Sub

    <Fact>
    Public Sub AJournalWhoseDebitsAndCreditsDifferIsRefusedAndNothingIsSaved()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name) VALUES ('Rent')", "INSERT INTO LEDGER (Name) VALUES ('Owner')")
        WithMain(Sub(main)
                     Dim voucher As Form = OpenVoucher(main, "Journal")
                     voucher.Controls.Find("txt_Narration", True).Single().Text = "Rent not balanced"
                     Enter(voucher, 1, 3, "Rent")
                     Enter(voucher, 1, 8, "100")
                     Enter(voucher, 2, 3, "Owner")
                     Enter(voucher, 2, 9, "60")

                     Dim seen As New List(Of String)
                     ' A Windows Forms timer ticks on the UI thread, and the modal box's own
                     ' message loop keeps it ticking while Press waits, so the handler can record
                     ' the box's caption and close it.
                     Dim t As New Timer With {.Interval = 200}
                     AddHandler t.Tick, Sub()
                                            Dim box As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                                            If box IsNot Nothing Then seen.Add(box.Text) : box.Close()
                                        End Sub
                     t.Start()
                     Press(voucher, Keys.Control Or Keys.A)
                     t.Dispose()
                     ' Exactly one box, captioned with the voucher type, must appear, and the 100
                     ' debit against 60 credit must leave no row with this narration.
                     Assert.Equal("Journal", Assert.Single(seen))
                     Assert.Equal(0, db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Narration = 'Rent not balanced'").Rows.Count)
                 End Sub, show:=False)
    End Sub
End Class
