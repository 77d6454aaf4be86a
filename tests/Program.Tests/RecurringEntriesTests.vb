' Drives two screens that bring entries back. The recurring-vouchers screen is filled through its
' private controls and generates payments for a one-day range. The test checks that no message was
' shown and that exactly one numbered voucher was saved. The memorized-entry list, opened from the
' transactions window, must show the next reminder one calendar month after the stored start.
Imports System.Data
Imports System.Reflection
Imports BELMEVEL.UI

''' <summary>Entries that come back: recurring vouchers generated from a sample (012 frmRecurr) and the next reminder of a memorized entry (012 ReminderDate).</summary>
<Collection("Company")>
Public Class RecurringEntriesTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub RecurringVouchersOfOneDayPickedInBothDateBoxesAreSavedAsNumberedPayments()
        ' The expense and cash ledgers that the screen below chooses by name.
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Daily Milk', 280), ('Milk Cash', 210)")
        Dim seen As List(Of String) = Nothing
        ScreenDriving.WithMain(Sub(main)
                                      Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Recurring Vouchers")
                                      CType(Field(f, "cmbExpense"), ComboBox).Text = "Daily Milk"
                                      CType(Field(f, "cmbLedger"), ComboBox).Text = "Milk Cash"
                                      CType(Field(f, "txtBrAmount"), Control).Text = "45"
                                      CType(Field(f, "txtNarration"), Control).Text = "Milk for the office"
                                      ' The same day picked in both boxes: each keeps the time of day it was made at.
                                      For Each box As String In {"dtpFrom", "dtpTo"}
                                          Dim picker As DateTimePicker = CType(Field(f, box), DateTimePicker)
                                          ' Only the date is changed. The pickers were made
                                          ' moments apart, so their times differ, and generation
                                          ' must still treat them as one day.
                                          picker.Value = New Date(2027, 7, 5).Add(picker.Value.TimeOfDay)
                                      Next
                                      ' Any message box is closed and recorded, so an empty list
                                      ' means generation raised none.
                                      seen = VoucherJobsTests.Answering(Sub(box) box.Close(), Sub() CType(Field(f, "cmdGenerate"), Button).PerformClick())
                                  End Sub)
        Assert.Empty(seen)
        ' Single fails if the range produced no voucher or more than one.
        Dim saved As DataRow = db.Query("HomeCo", "SELECT VoucherNumber, VoucherDate, Amount FROM Vouchers WHERE Narration = 'Milk for the office'").Rows.Cast(Of DataRow)().Single()
        Assert.Equal("2027-07-05 45.00", String.Format("{0:yyyy-MM-dd} {1:0.00}", CDate(saved(1)), CDec(saved(2))))
        ' A null number counts as empty, so the voucher must have been given a number.
        Assert.NotEqual("", If(IsDBNull(saved(0)), "", CStr(saved(0))))
    End Sub

    <Fact>
    Public Sub AMonthlyMemorizedEntryIsRemindedACalendarMonthAfterItsStart()
        ' A monthly reminder that starts mid-month, so the expected next date is the same day one
        ' month later, not a fixed count of days.
        db.Execute("HomeCo", "INSERT INTO MemorizedDocuments (DocumentName, RemindMe, HowOften, StartDate, VoucherID, TotalAmount) VALUES ('Monthly water bill', 1, 'Every 1 Month', '2027-02-15', 0, 25)")
        Dim nextDate As Date
        VoucherJobsTests.WithMain(Sub(main)
                                      main.Show()
                                      ' Alt+T opens the transactions window, which is the only
                                      ' TransactionForm child looked for below.
                                      Press(main, Keys.Alt Or Keys.T)
                                      Dim list As ListView = main.MdiChildren.OfType(Of TransactionForm)().Single().Controls.OfType(Of ListView)().Single()
                                      list.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "MemorizedDocumentList").Selected = True
                                      VoucherJobsTests.Answering(Sub(f)
                                                                     Dim rows As DataGridView = CType(Field(f, "DataGridView1"), DataGridView)
                                                                     ' Matched by the start of the first cell; the sixth
                                                                     ' cell holds the next reminder.
                                                                     nextDate = CDate(rows.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(0).Value).StartsWith("Monthly water bill")).Cells(5).Value)
                                                                     f.Close()
                                                                 End Sub, Sub() GetType(ListView).GetMethod("OnItemActivate", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, New Object() {EventArgs.Empty}))
                                  End Sub)
        Assert.Equal(New Date(2027, 3, 15), nextDate.Date)
    End Sub
End Class
