' Exercises the excise payment window end to end: it enters a party and two duty lines, saves, and
' checks the allocations written. It then uses New and Prev to get the saved payment back, and
' drills down to it from the voucher list. A separate test checks that the cheque and challan
' boxes are placed under their labels in the window's table layout.
Imports System.Data
Imports BELMEVEL.UI

''' <summary>The excise payment window (012 frmExcisePymtRcptNew), opened from the vouchers gallery (Alt+T).</summary>
<Collection("Company")>
Public Class ExcisePaymentWindowTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub AnExcisePaymentTakesItsDutyLinesSavesThemWithThePartysLineAndReopens()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('PLA Bank', 220)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Basic Excise Duty', 140)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Education Cess', 140)")
        VoucherJobsTests.WithMain(Sub(main)
                                      main.Show()
                                      Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Excise Payment")
                                      CType(Field(f, "Cbo_PartyLedgerList"), ComboBox).Text = "PLA Bank"
                                      f.Controls.Find("txt_Narration", True).Single().Text = "Duty for June"
                                      ' Enter returns False when the party ledger is offered as a
                                      ' duty line, and the line is left for the real duty ledger
                                      ' typed next.
                                      Assert.False(OtherVoucherWindowsTests.Enter(f, "grd", 1, 1, "PLA Bank"))
                                      OtherVoucherWindowsTests.Enter(f, "grd", 1, 1, "Basic Excise Duty")
                                      OtherVoucherWindowsTests.Enter(f, "grd", 1, 3, "1000")
                                      OtherVoucherWindowsTests.Enter(f, "grd", 2, 1, "Education Cess")
                                      OtherVoucherWindowsTests.Enter(f, "grd", 2, 3, "20")
                                      ' Saving raises exactly one dialog, the counterfoil
                                      ' question, which the handler closes.
                                      Assert.Equal({"Do you want to enter the Optional Counterfoil Number for the entries?"}, VoucherJobsTests.Answering(Sub(d) d.Close(), Sub() CType(f.Controls.Find("btnSave", True).Single(), Button).PerformClick()))

                                      Dim lines As DataTable = db.Query("HomeCo", "SELECT l.Name, a.Amount, a.DeemedPositive, a.ParentID, a.AccountingAllocationsID FROM Vouchers v INNER JOIN AccountingAllocations a ON a.VouchersID = v.VouchersID INNER JOIN LEDGER l ON l.ID = a.LedgerID WHERE v.Narration = 'Duty for June' ORDER BY a.AccountingAllocationsID")
                                      ' The party line carries the total, 1000 + 20 = 1020, with
                                      ' DeemedPositive True while both duty lines are False.
                                      ' Ordering by allocation id puts it between the two duty
                                      ' lines.
                                      Assert.Equal(New String() {"Basic Excise Duty 1000.00 False", "PLA Bank 1020.00 True", "Education Cess 20.00 False"}, lines.Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0} {1:0.00} {2}", r(0), CDec(r(1)), CBool(r(2)))).ToArray())
                                      ' The allocation id of the party line (row 1, column 4) is
                                      ' the ParentID of the Education Cess line (row 2, column 3).
                                      Assert.Equal(lines.Rows(1)(4), lines.Rows(2)(3))
                                      ' A new payment, then Prev: the last one saved comes back.
                                      CType(f.Controls.Find("btnNew", True).Single(), Button).PerformClick()
                                      ' After New, the grid holds only the blank row, amount 0.00.
                                      Assert.Equal(New String() {"|0.00"}, OtherVoucherWindowsTests.Rows(f, "grd", 1, 1, 3))
                                      CType(f.Controls.Find("btnPrev", True).Single(), Button).PerformClick()
                                      ' Prev brings back the last saved payment, party included.
                                      Assert.Equal("PLA Bank", f.Controls.Find("Cbo_PartyLedgerList", True).Single().Text)
                                      Assert.Equal(New String() {"Basic Excise Duty|1000.00", "Education Cess|20.00", "|0.00"}, OtherVoucherWindowsTests.Rows(f, "grd", 1, 1, 3))
                                      ' Drilled down from the voucher list, it opens in this window on itself.
                                      OtherVoucherWindowsTests.DrillDown(main, CInt(db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Narration = 'Duty for June'").Rows(0)(0)))
                                      ' Drill-down opens another window of the same type;
                                      ' excluding f makes sure the checks read that new one.
                                      Dim drilled As Form = main.MdiChildren.Last(Function(w) TypeOf w Is BELMEVEL.Transaction.frmExcisePymtRcptNew AndAlso w IsNot f)
                                      Assert.Equal("PLA Bank", drilled.Controls.Find("Cbo_PartyLedgerList", True).Single().Text)
                                      Assert.Equal(New String() {"Basic Excise Duty|1000.00", "Education Cess|20.00", "|0.00"}, OtherVoucherWindowsTests.Rows(drilled, "grd", 1, 1, 3))
                                  End Sub)
    End Sub

    <Fact>
    Public Sub TheChequeAndChallanBoxesSitEachUnderItsOwnLabel()
        VoucherJobsTests.WithMain(Sub(main)
                                      main.Show()
                                      Dim f As Form = OtherVoucherWindowsTests.OpenFromGallery(main, "Excise Payment")
                                      ' Finds the control by name twice and returns its column and
                                      ' row in the TableLayoutPanel that is its direct parent; the
                                      ' cast throws if the parent is some other container.
                                      Dim cell = Function(name As String) CType(f.Controls.Find(name, True).Single().Parent, TableLayoutPanel).GetPositionFromControl(f.Controls.Find(name, True).Single())
                                      For Each pair As String() In {New String() {"lblChequeNo", "txtChequeNo"}, New String() {"lblChequeDate", "dtpCheque"}, New String() {"lblChallanDate", "dtpChallan"}}
                                          ' Each box must share its label's column and sit one row
                                          ' below; e.g. a label at column 2, row 0 needs its box
                                          ' at column 2, row 1.
                                          Assert.Equal(New TableLayoutPanelCellPosition(cell(pair(0)).Column, cell(pair(0)).Row + 1), cell(pair(1)))
                                      Next
                                  End Sub)
    End Sub
End Class
