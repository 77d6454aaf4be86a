' Edits the stock items allocated to one accounting line, held in Parameters.AA. On load it builds
' a four-column grid and fills it with the line's existing allocations, one row each, plus an
' empty row for entry. Each cell edit goes through ValidateGrid, which matches item names against
' the stock item table, fills in a default rate, recalculates the amount and updates the footer
' total. On accept it saves the grid and rebuilds the line's allocation list from the rows that
' hold an item, asking for serial numbers per item. Parameters must be set before the form loads,
' because Load reads it.
#Region " Imports "

Imports BELMEVEL.MasterSaveEventArgs
Imports System.ComponentModel
Imports DRADEREL

Imports AppStartup
Imports Microsoft.Win32
Imports IXLATO.Utility.ApplicationData
Imports log4net

Imports GridExtensions

#End Region

''' <summary>
''' The caller supplies the data through the IInventoryAllocation members, Parameters and SetData,
''' and reads the result back from Parameters.AA.List_InventoryAllocations once the dialog is
''' accepted.
''' </summary>
Public Class frmInventoryAllocationNew : Inherits XtraBaseDialog : Implements IInventoryAllocation

#Region " Private Variables "
    ''' <summary>The item lines' columns: the stock item, its quantity, rate and amount.</summary>
    Private Enum eCol
        ''' <summary>
        ''' The values start at 1 and are used directly as grid column indexes. GridLoad sets
        ''' ColCount to Amount (4), so a new column added after Amount also changes the column
        ''' count.
        ''' </summary>
        Item = 1
        Quantity = 2
        Rate = 3
        Amount = 4
    End Enum
#End Region

#Region " Constructor "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " Forms Handler "

    Private Sub grd_CurrentCellActivated(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.CurrentCellActivated
    End Sub
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
        ' The grid's own KeyDown is routed through the same shortcut handling as key presses in
        ' the current cell.
        grd_CurrentCellKeyDown(sender, e)
    End Sub
    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles grd.ValidateCell
        ' A False from ValidateGrid sets Cancel, which rejects the value entered in the cell.
        Cancel = Not ValidateGrid(rowIndex, colIndex, value, ID)
    End Sub
    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) Handles grd.ValidateCellOnLostFocus
    End Sub
    Private Sub grd_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys) Handles grd.CurrentCellAltKeyDown
    End Sub
    ''' <summary>Ctrl+A accepts the item lines; Esc leaves them as they were.</summary>
    Private Sub grd_CurrentCellKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles grd.CurrentCellKeyDown
        ' KeyData is compared as a whole, so only Ctrl+A matches; Ctrl+Shift+A does not. Setting
        ' Handled keeps the grid from also acting on the key.
        If e.KeyData = (Keys.Control Or Keys.A) Then
            e.Handled = True
            AcceptData()
        ElseIf e.KeyData = Keys.Escape Then
            e.Handled = True
            DialogResult = DialogResult.Cancel
        End If
    End Sub
    Private Sub frmInventoryAllocationNew_Accept(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs) Handles MyBase.Accept
        ' When AcceptScreen returns False, the accept is cancelled.
        e.Cancel = Not AcceptScreen()
    End Sub
    Private Sub frmInventoryAllocationNew_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' GridLoad has to run first. It sets up the four columns that SetData writes into, and
        ' SetData then replaces its single-row RowCount.
        GridLoad()
        SetData()
    End Sub
    Private Sub frmInventoryAllocationNew_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub
    Private Sub frmInventoryAllocationNew_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub
#End Region

#Region " Form Methods "
    ''' <summary>The item lines (those with an item) become the line's inventory allocations.</summary>
    Private Function AcceptScreen() As Boolean
        ' Saving first commits any edit still pending in the current cell, so it is included
        ' before the rows are read.
        If Not grd.SaveGrid() Then Return False
        Dim items As InventoryAllocations = CType(Parameters.AA.List_InventoryAllocations, InventoryAllocations)
        ' The old allocations are copied before Clear, because Clear empties the same list that
        ' the batch allocations are carried over from.
        Dim before As List(Of InventoryAllocation) = items.Cast(Of InventoryAllocation)().ToList()
        items.Clear()
        For r As Integer = 1 To grd.RowCount
            Dim IA As InventoryAllocation = GetInventoryAllocationObject(r)
            If IA Is Nothing Then Continue For
            ' Batch allocations carry over by row position and item. If row 2 still holds item 7,
            ' it keeps row 2's old batches; if row 2 now holds item 9, it starts with none.
            ' Deleting an earlier row shifts every later match.
            If r <= before.Count AndAlso before(r - 1).StockItemID = IA.StockItemID Then IA.List_BatchAllocations.AddRange(before(r - 1).List_BatchAllocations)
            ' A False here ends the loop, and the list then holds only the rows added up to this
            ' point.
            If Not DisplaySerialNoForm(IA) Then Return False
            items.Add(IA)
        Next
        Return True
    End Function

    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)
    End Sub
    Private Sub BeforeLoad()

    End Sub
    Private Sub CheckStandardSellingRate(ByVal irow As Integer, ByVal Abbr As String, ByVal ItemId As Integer, ByVal VoucherDate As Date)
    End Sub
    Private Function CloseForm(ByVal iRow As Integer) As Boolean
    End Function
    Private Sub CreateBatchAllocationXML(ByVal IA As InventoryAllocation)
    End Sub
    Private Function DisplayAdditionalCostForm(ByVal rowIndex As Integer, ByVal IA As InventoryAllocation) As Integer
    End Function
    Private Function DisplayCostAllocationForm(ByVal IA As InventoryAllocation, ByVal BA As BatchAllocation) As Boolean
    End Function
    Private Sub DisplayInventoryAllocationForm(ByVal rowIndex As Integer, ByVal IA As InventoryAllocation)
    End Sub
    Private Function DisplayItemAllocationForm(ByVal rowIndex As Integer, ByVal IA As InventoryAllocation) As Boolean
    End Function
    ''' <summary>The serial numbers of an item kept by serial number (frmSerialNo.Display); False when the window was left.</summary>
    Private Function DisplaySerialNoForm(ByVal IA As InventoryAllocation) As Boolean
        Return frmSerialNo.Display(IA, Parameters.Voucher, Nothing, Parameters.Voucher.VoucherDate)
    End Function
    Private Sub DisplayUnitsForm(ByVal IA As InventoryAllocation)
    End Sub
    Private Function FillAdditionalCost(ByVal rowIndex As Integer, ByVal AddDetailsCost As AdditionalDetails, ByVal dAmount As Decimal) As Integer
    End Function
    Private Function FillAdditionalCost(ByVal rowIndex As Integer, ByVal BAL As BatchAllocations) As Integer
    End Function
    ''' <summary>
    ''' The item's rate as of the voucher's date for its party (ItemPrice: the party's last rate,
    ''' else the last rate): a selling rate in a sales voucher or credit note, else a buying rate.
    ''' </summary>
    Private Function FillDefault_PriceListRate(ByVal IA As InventoryAllocation) As Decimal
        ' GetPrice fills discount, but only the rate is returned.
        Dim rate, discount As Decimal
        Dim price As New ItemPrice(IA.StockItemID, Parameters.Voucher.VoucherDate, Parameters.Voucher.PartyLedgerID) With {.MainVoucherId = Parameters.Voucher.PrimaryKeyID}
        price.GetPrice(rate, discount, Parameters.vtDetails Is Nothing OrElse Parameters.vtDetails.ReservedName = "Sales" OrElse Parameters.vtDetails.ReservedName = "Credit Note")
        Return rate
    End Function
    Private Function GetInventoryAllocationObject(ByVal iRow As Integer) As InventoryAllocation
        ' A row without a Tag yields Nothing, and AcceptScreen skips it. This covers the trailing
        ' empty row and any row whose name was cleared. The Tag is set only by SetData and
        ' ValidateGrid.
        If grd(iRow, eCol.Item).Tag Is Nothing Then Return Nothing
        Dim quantity As Decimal = grd.GetDecimal(iRow, eCol.Quantity)
        ' ID is the row number. The one grid quantity fills Quantity, ActualQuantity and
        ' BilledQuantity alike. The ledger and IsDeemedPositive come from the line.
        Return New InventoryAllocation With {.ID = iRow, .LedgerID = Parameters.AA.LedgerID, .StockItemID = CInt(grd(iRow, eCol.Item).Tag), .StockItemName = grd(iRow, eCol.Item).Text,
                                             .Quantity = quantity, .ActualQuantity = quantity, .BilledQuantity = quantity, .Rate = grd.GetDecimal(iRow, eCol.Rate), .Amount = grd.GetDecimal(iRow, eCol.Amount), .IsDeemedPositive = Parameters.AA.IsDeemedPositive}
    End Function
    ''' <summary>The stock items (ID, Name).</summary>
    Private Function GetStockItemDataTable() As DataTable
        ' The table is queried again on every call, so each item edit and each SetData reads the
        ' database.
        Return New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT ID, Name FROM tblStockItem ORDER BY Name")
    End Function
    Private Sub GridLoad()
        Text = "Inventory Allocations"
        grd.ColCount = eCol.Amount
        grd.SetHeaderName(eCol.Item, "Name of Item")
        grd.SetHeaderName(eCol.Quantity, "Quantity")
        grd.SetHeaderName(eCol.Rate, "Rate")
        grd.SetHeaderName(eCol.Amount, "Amount")
        grd.SetColumnWidth(eCol.Item, 250)
        ' A single row leaves one empty entry row until SetData sizes the grid.
        grd.RowCount = 1
    End Sub
    Private Sub RemoveRows(ByVal rowIndex As Integer)
    End Sub
    Private Sub RemoveRows(ByVal rowIndex As Integer, ByVal TypeOfRow As String)
    End Sub
    ''' <summary>Shows the line's ledger and its inventory allocations (Parameters.AA), one row each, and an empty row.</summary>
    Public Sub SetData() Implements IInventoryAllocation.SetData
        lbl_AccountName.Text = Parameters.AA.LedgerName
        Dim items As DataTable = GetStockItemDataTable()
        ' One row per allocation plus one empty row: 3 allocations give 4 rows, and row 4 is left
        ' empty for entry.
        grd.RowCount = Parameters.AA.List_InventoryAllocations.Count + 1
        Dim r As Integer = 0
        For Each IA As InventoryAllocation In Parameters.AA.List_InventoryAllocations
            r += 1
            grd(r, eCol.Item).Tag = IA.StockItemID
            ' The name is looked up by ID in the stock item table rather than taken from
            ' IA.StockItemName. An ID missing from the table leaves the text as Nothing.
            grd(r, eCol.Item).Text = items.Select("ID = " & IA.StockItemID).Select(Function(i) CStr(i("Name"))).FirstOrDefault()
            ' "0.##" rounds to at most two decimals and drops trailing zeros: 12.50 shows as
            ' "12.5" and 3 shows as "3".
            grd.SetText(r, eCol.Quantity, IA.Quantity.ToString("0.##"))
            grd.SetText(r, eCol.Rate, IA.Rate.ToString("0.##"))
            grd.SetText(r, eCol.Amount, IA.Amount.ToString("0.##"))
        Next
        UpdateItemDataTable()
    End Sub
    Private Sub StyleItemDetails(ByVal rowIndex As Integer, Optional ByVal IA As InventoryAllocation = Nothing)
    End Sub
    Private Sub StyleOnlyDisplay(ByVal iFromRow As Integer, Optional ByVal iToRow As Integer = 0)
    End Sub
    ''' <summary>Shows the total of the item lines in the footer.</summary>
    Private Sub UpdateItemDataTable()
        Dim total As Decimal
        ' Every row is summed, including the empty last row.
        For r As Integer = 1 To grd.RowCount
            total += grd.GetDecimal(r, eCol.Amount)
        Next
        ' N2 always shows two decimals with group separators, for example 1234.5 gives "1,234.50"
        ' under a culture that uses commas.
        lbl_Amount.Text = total.ToString("N2")
    End Sub
    Private Sub UpdateItemRowsAfterCtrlEnter(ByVal rowIndex As Integer, ByVal ID As Integer)
    End Sub
    ''' <summary>
    ''' rowIndex and colIndex are passed by reference, so the caller sees any cell this function
    ''' moves to.
    ''' </summary>
    ''' <summary>
    ''' An item must be a stock item (a new empty row follows the last one); quantity, rate and
    ''' amount are numbers, and quantity times rate gives the amount.
    ''' </summary>
    Public Function ValidateGrid(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean
        Select Case colIndex
            Case eCol.Item
                ' Quotes are doubled so that a name containing an apostrophe still works in the
                ' DataTable filter expression. The match is on the exact name.
                Dim found As DataRow() = GetStockItemDataTable().Select("Name = '" & sValue.Replace("'", "''") & "'")
                ' An empty value passes and clears the Tag below, so that row is dropped when the
                ' dialog is accepted.
                If found.Length = 0 AndAlso sValue <> String.Empty Then
                    grd.Notify(Text, "No stock item of that name.", rowIndex, colIndex)
                    Return False
                End If
                grd(rowIndex, eCol.Item).Tag = If(found.Length = 0, Nothing, CObj(CInt(found(0)("ID"))))
                ' A valid item entered in the last row adds a new row, which keeps one empty entry
                ' row at the end of the grid.
                If found.Length > 0 AndAlso rowIndex = grd.RowCount Then grd.RowCount += 1
                ' The default rate is filled only while the rate is zero or empty, so changing the
                ' item never overwrites a rate already entered.
                If found.Length > 0 AndAlso grd.GetDecimal(rowIndex, eCol.Rate) = 0 Then
                    Dim rate As Decimal = FillDefault_PriceListRate(New InventoryAllocation With {.StockItemID = CInt(found(0)("ID"))})
                    If rate <> 0 Then grd.SetText(rowIndex, eCol.Rate, rate.ToString("0.##"))
                End If
            Case eCol.Quantity, eCol.Rate, eCol.Amount
                ' An empty value passes; a non-numeric value is rejected without a notice.
                If sValue <> String.Empty AndAlso Not IsNumeric(sValue) Then Return False
                grd.SetText(rowIndex, colIndex, sValue)
                ' Editing quantity or rate recalculates the amount: quantity 4 at rate 2.5 gives
                ' "10". Editing the amount directly leaves quantity and rate unchanged.
                If colIndex <> eCol.Amount Then grd.SetText(rowIndex, eCol.Amount, (grd.GetDecimal(rowIndex, eCol.Quantity) * grd.GetDecimal(rowIndex, eCol.Rate)).ToString("0.##"))
                UpdateItemDataTable()
        End Select
        Return True
    End Function
#End Region

  ''' <summary>
  ''' Supplies the line (AA), the voucher and the voucher type details. Load, pricing and accept all
  ''' read from it.
  ''' </summary>
  Public Property Parameters() As ParamInventoryAllocation Implements IInventoryAllocation.Parameters
End Class
