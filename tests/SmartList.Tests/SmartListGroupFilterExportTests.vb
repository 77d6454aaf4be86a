' Seeds one sale, once per test class run. The sale has a party ledger, two accounting lines and
' two stock lines whose amounts, 150 and 100, add up to the voucher's 250. Each test opens
' frmSmartList on a named view, pumps messages, and reads the grid through Rows, which reduces
' each row to sorted Ledger/Group/Item/Amount text. Modal windows, the filter editor and the save
' dialog, are driven by a WinForms timer. The timer fires on the message loop while the modal call
' blocks, fills the window's field, then clicks its accept button. Each timer is disposed once the
' modal call returns.
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports BELMEVEL.Reports
Imports BELMEVEL.SmartList

''' <summary>
''' The Vouchers list shows the stock lines of a sale with the ledger's group, "Today's Sales
''' Transactions" lists the sale, a grouped list keeps room for its rows under each group's band
''' when it is filtered, and Export writes each format as its own kind of file.
''' </summary>
<Collection("Database")>
Public Class SmartListGroupFilterExportTests
    Implements IDisposable

    Private Const Company As String = "SLGroupFilter"
    Private Shared made As Boolean
    Private ReadOnly db As SqlServerFixture

    Public Sub New(ByVal db As SqlServerFixture)
        Me.db = db
        ' Set before the early return, so every instance points at this database and not just the
        ' first one.
        BELMEVEL.UtilityGlobals.gCompany.Database = Company
        If made Then Return
        made = True
        db.CreateCompanyDatabase(Company)
        ' The inserts use literal keys, voucher 1 and stock items 1 and 2, which holds only
        ' because this is the first voucher and the first two items in a new database; GETDATE
        ' dates the sale today, so the Today's list finds it.
        db.Execute(Company, "INSERT INTO LEDGER (Name, ParentID) SELECT 'Orion Retail', GroupID FROM [Group] WHERE Name = 'Sundry Debtors'",
                   "INSERT INTO LEDGER (Name, ParentID) SELECT 'Sales Account', GroupID FROM [Group] WHERE Name = 'Sales Accounts'",
                   "INSERT INTO tblStockItem (Name) VALUES ('Blue Pen')", "INSERT INTO tblStockItem (Name) VALUES ('Red Pencil')",
                   "INSERT INTO Vouchers (VoucherTypesID, VoucherNumber, VoucherDate, PartyLedgerID, Amount) SELECT 5, '1', GETDATE(), ID, 250 FROM LEDGER WHERE Name = 'Orion Retail'",
                   "INSERT INTO AccountingAllocations (VouchersID, ID, LedgerID, Amount, DeemedPositive) SELECT 1, 1, ID, 250, 1 FROM LEDGER WHERE Name = 'Orion Retail'",
                   "INSERT INTO AccountingAllocations (VouchersID, ID, LedgerID, Amount, DeemedPositive) SELECT 1, 2, ID, 250, 0 FROM LEDGER WHERE Name = 'Sales Account'",
                   "INSERT INTO InventoryAllocation (VouchersID, LedgerID, StockItemsID, Quantity, Rate, Amount) SELECT 1, ID, 1, 10, 15, 150 FROM LEDGER WHERE Name = 'Sales Account'",
                   "INSERT INTO InventoryAllocation (VouchersID, LedgerID, StockItemsID, Quantity, Rate, Amount) SELECT 1, ID, 2, 20, 5, 100 FROM LEDGER WHERE Name = 'Sales Account'")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        BELMEVEL.UtilityGlobals.gCompany.Database = SqlServerFixture.CompanyDatabase
    End Sub

    Private Shared Function Rows(ByVal f As Form) As String()
        Dim grid = DirectCast(f.Controls.Find("grd", True).Single(), DevExpress.XtraGrid.GridControl)
        ' Sorting makes the comparison independent of the grid's row order; a line with no stock
        ' item gives an empty middle field, as in "ledger/group//250".
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells("Ledger").Value) & "/" & Convert.ToString(r.Cells("Group").Value) & "/" & Convert.ToString(r.Cells("Item Name").Value) & "/" & Convert.ToString(r.Cells("Amount").Value)).OrderBy(Function(s) s).ToArray()
    End Function

    <Fact>
    Public Sub TheVoucherListsShowTheStockLinesAndTodaysSales()
        ' The party line carries no item, and the sales ledger appears once per stock line: 10 ×
        ' 15 = 150 and 20 × 5 = 100.
        Dim expected = {"Orion Retail/Sundry Debtors//250", "Sales Account/Sales Accounts/Blue Pen/150", "Sales Account/Sales Accounts/Red Pencil/100"}
        Using f As New frmSmartList(SmartListViews.loadView("Vouchers"))
            f.Show()
            Application.DoEvents()
            Assert.Equal(expected, Rows(f))
        End Using
        ' Because the seeded sale is dated today, the Today's Sales view yields the same three
        ' rows as the full Vouchers view.
        Using f As New frmSmartList(SmartListViews.loadView("Today's Sales Transactions"))
            f.Show()
            Application.DoEvents()
            Assert.Equal(expected, Rows(f))
        End Using
    End Sub
    <Fact>
    Public Sub AGroupedListFilteredKeepsRoomForItsRowsUnderTheBands()
        Using f As New frmSmartList(SmartListViews.loadView("Vouchers"))
            f.Show()
            Application.DoEvents()
            Dim grid = DirectCast(f.Controls.Find("grd", True).Single(), DevExpress.XtraGrid.GridControl)
            Dim view = DirectCast(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            ' GroupIndex 0 makes Ledger the first, and only, grouping level.
            view.Columns.ColumnByFieldName("Ledger").GroupIndex = 0
            Dim timer As New Timer With {.Interval = 100}
            ' Ticks before the filter editor has opened find no window and simply return, so the
            ' 100 ms interval only sets how soon the editor is filled.
            AddHandler timer.Tick, Sub()
                                       Dim box = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Text = "Filter Editor")
                                       If box Is Nothing Then Return
                                       box.Controls.OfType(Of TextBox)().Single().Text = "Amount > 120"
                                       CType(box.AcceptButton, Button).PerformClick()
                                   End Sub
            timer.Start()
            ' ShowFilterEditor blocks until the editor closes, so the timer above is what closes
            ' it.
            view.ShowFilterEditor()
            ' Disposed at once so it cannot fire on a later modal window.
            timer.Dispose()
            Application.DoEvents()

            ' Under Amount > 120, the lines of 250 and 150 pass and the line of 100 does not,
            ' leaving 2 rows.
            Assert.Equal(2, grid.Rows.Count)
            ' Each row opens its ledger's group: its band sits above the row's own cells.
            Assert.All(grid.Rows.Cast(Of DataGridViewRow)(), Sub(r) Assert.True(r.Height >= grid.RowTemplate.Height + 20, r.Height.ToString()))

            ' Another list then shows its rows' text at the top of each row (no band above it).
            DirectCast(f.Controls.Find("cboViews", True).Single(), DevExpress.XtraEditors.LookUpEdit).EditValue = "Today's Sales Transactions"
            ' Setting the view picker's value loads another list; the messages must be pumped
            ' before its rows are read.
            Application.DoEvents()
            ' The new list comes back with all 3 lines, so neither the filter nor the grouping
            ' carried over from the previous view.
            Assert.Equal(3, grid.Rows.Count)
            Assert.All(grid.Rows.Cast(Of DataGridViewRow)(), Sub(r) Assert.Equal(0, r.InheritedStyle.Padding.Top))
        End Using
    End Sub
    <Fact>
    Public Sub ExportWritesEachFormatAsItsKindOfFile()
        ' A GUID in the folder name keeps runs from sharing files; the folder is deleted at the
        ' end.
        Dim folder = Path.Combine(Path.GetTempPath(), "slexport-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Using f As New frmSmartList(SmartListViews.loadView("Vouchers"))
            f.Show()
            Application.DoEvents()
            ' Each entry pairs the export button's member name with the file to save, split on the
            ' colon.
            For Each export In {"BarButtonExcel:list.xls", "BarButtonPDF:list.pdf", "BarButtonRTF:list.rtf"}
                Dim file = Path.Combine(folder, export.Split(":"c)(1))
                ' The save dialog is given the file's name and saved.
                Dim timer As New Timer With {.Interval = 200}
                AddHandler timer.Tick, Sub()
                                           ' The save dialog is taken to be the most recently
                                           ' opened modal form; its name box is the combo whose
                                           ' text starts with a dot, and it receives the full
                                           ' path.
                                           Dim box = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                                           If box Is Nothing Then Return
                                           box.Controls.OfType(Of ComboBox)().Single(Function(c) c.Text.StartsWith(".")).Text = file
                                           box.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Save").PerformClick()
                                       End Sub
                timer.Start()
                ' The button is looked up only among non-public instance properties.
                DirectCast(f.GetType().GetProperty(export.Split(":"c)(0), BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), DevExpress.XtraBars.BarButtonItem).PerformClick()
                timer.Dispose()
            Next
        End Using
        Dim xls = File.ReadAllBytes(Path.Combine(folder, "list.xls"))
        ' The Excel file is checked against fixed leading bytes and for the item name in its raw
        ' bytes.
        Assert.Equal({9, 0, 4, 0}, xls.Take(4).Select(Function(b) CInt(b)).ToArray())
        Assert.Contains("Blue Pen", Text.Encoding.ASCII.GetString(xls))
        Assert.StartsWith("%PDF-", File.ReadAllText(Path.Combine(folder, "list.pdf")))
        ' The text is looked for after an opening parenthesis, the form in which PDF content holds
        ' literal strings.
        Assert.Contains("(Sales Account", File.ReadAllText(Path.Combine(folder, "list.pdf")))
        Assert.StartsWith("{\rtf1", File.ReadAllText(Path.Combine(folder, "list.rtf")))
        ' The RTF must hold the item's name as the content of a table cell.
        Assert.Contains("\intbl Blue Pen\cell", File.ReadAllText(Path.Combine(folder, "list.rtf")))
        Directory.Delete(folder, True)
    End Sub
End Class
