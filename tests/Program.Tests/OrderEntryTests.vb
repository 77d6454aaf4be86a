' Enters a sales order and a delivery note in the accounting voucher window, each with stock lines
' typed into the inventory allocation dialog. It then reads the grids of three inventory reports
' to check the quantities, rates and amounts that reach them. EnterSale does the entry in a fixed
' order. It types the buyer and amount, lets the dialog handler type and accept the items, then
' fills the credit line and saves. The ledgers and stock items are inserted straight into the
' company database before the main window opens.
Imports System.Data
Imports BELMEVEL
Imports BELMEVEL.Reports
Imports BELMEVEL.UI

''' <summary>Orders and notes entered in the voucher window (012 frmVoucher) with their stock items, as the order and pending-bill reports show them.</summary>
<Collection("Company")>
Public Class OrderEntryTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>Enters a voucher of typeName: the buyer debited, the sales ledger credited with the items (name, quantity, rate) typed into its stock-lines dialog.</summary>
    Private Shared Sub EnterSale(ByVal main As MDIMain, ByVal typeName As String, ByVal amount As String, ByVal ParamArray items() As String)
        Dim voucher As Form = VoucherEntryTests.OpenVoucher(main, typeName)
        VoucherEntryTests.Enter(voucher, 1, 3, "Order Buyer")
        VoucherEntryTests.Enter(voucher, 1, 8, amount)
        ' The stock-lines dialog is filled and accepted; a message box (a refused save) is closed.
        VoucherJobsTests.Answering(Sub(f)
                                       ' A dialog other than the allocation dialog, such as a
                                       ' message box, is closed unanswered. Return then leaves the
                                       ' handler, so the grid typing below never runs for it.
                                       If f.GetType().Name <> "frmInventoryAllocationNew" Then f.Close() : Return
                                       ' BeginInvoke queues the typing on the dialog's message
                                       ' loop instead of running it inside the handler call.
                                       f.BeginInvoke(New Action(Sub()
                                                                    Dim g As GridExtensions.DataEntryGrid = CType(Field(f, "grd"), GridExtensions.DataEntryGrid)
                                                                    For i As Integer = 0 To items.Length - 1
                                                                        ' items is a flat list of name, quantity and rate
                                                                        ' triples. Index i goes to row i \ 3 + 1 and column
                                                                        ' i Mod 3 + 1. For example, i = 4, the second item's
                                                                        ' quantity, lands in row 2, column 2.
                                                                        g.CurrentCell.MoveTo(i \ 3 + 1, i Mod 3 + 1)
                                                                        g.CurrentCell.StartEdit()
                                                                        g.Controls.OfType(Of TextBox)().Single().Text = items(i)
                                                                        ' ConfirmChanges is False when the grid refuses the
                                                                        ' value, and the refused text becomes the failure
                                                                        ' message.
                                                                        Assert.True(g.CurrentCell.ConfirmChanges(), items(i))
                                                                    Next
                                                                    ' Ctrl+A is raised on the grid's key-down to accept
                                                                    ' the dialog with the typed lines.
                                                                    g.RaiseCurrentCellKeyDown(New KeyEventArgs(Keys.Control Or Keys.A))
                                                                End Sub))
                                   End Sub, Sub()
                                                VoucherEntryTests.Enter(voucher, 2, 3, "Order Sales")
                                                Press(voucher, Keys.Control Or Keys.A)
                                            End Sub)
        voucher.Close()
    End Sub

    <Fact>
    Public Sub ASalesOrderAndADeliveryNoteTakeTheirItemsAndShowInTheOrderAndPendingBillsReports()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Order Buyer', 200), ('Order Sales', 230)", "INSERT INTO tblStockItem (Name) VALUES ('Order Widget'), ('Order Gadget')")
        ScreenDriving.WithMain(Sub(main)
                                   ' 260 is the two stock lines together: 4 × 50 + 2 × 30 = 200 +
                                   ' 60.
                                   EnterSale(main, "Sales Order", "260", "Order Widget", "4", "50", "Order Gadget", "2", "30")
                                   EnterSale(main, "Delivery Note", "150", "Order Widget", "3", "50")

                                   Dim summary As Form = InventoryReportsTests.Open("OrderSummary")
                                   ' Only the listed column numbers are joined into each row's
                                   ' text, so the expected string depends on where those columns
                                   ' sit in the report grid.
                                   Assert.Contains("Order Widget 4.00 50.00 200.00", InventoryReportsTests.Rows(CType(Field(summary, "grd"), Syncfusion.Windows.Forms.Grid.GridControl), 1, 2, 3, 4, 5, 6, 7))
                                   Dim details As Form = InventoryReportsTests.Open("OrderDetails")
                                   Assert.Contains("Order Gadget 30-Nov-2026 Order Buyer 2.00 2.00 30.00 60.00", InventoryReportsTests.Rows(CType(Field(details, "grd"), Syncfusion.Windows.Forms.Grid.GridControl), 2, 6, 8, 12, 13, 14, 15))
                                   Dim pending As Form = InventoryReportsTests.Open("SalesPurchaseBillsPending")
                                   CType(pending, IReportForm).SetParam(New ParamSalesPurchaseBillsPending With {.IsSalesPending = True})
                                   ' The pending report is set to the sales side through its
                                   ' parameter. The expected row shows the delivery note's line
                                   ' with 3, 3, 50 and 150.
                                   Assert.Contains("Order Widget Order Buyer 3 3 50 150", InventoryReportsTests.Rows(CType(Field(pending, "grd"), Syncfusion.Windows.Forms.Grid.GridControl), 8, 9, 13, 14, 15, 16))
                               End Sub)
    End Sub
End Class
