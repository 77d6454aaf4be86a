' Shows the vouchers of one stock item in a grid with inward, outward and closing quantity, rate
' and value columns, plus a separate one-row grid for the grand total. SetParam is the entry
' point: it takes options from a file or from built-in defaults and fetches the item's rows
' through StockVouchersData. It then runs Customize to lay out both grids and FillData to write
' the rows, in that order. FillData keeps running totals in the form's fields and copies them into
' data.qty, which FillGrandTotal then reads. Each grid row stays tied to the child of data at the
' same position past the two header rows; DrillDown uses this to open the voucher behind a row,
' and RefreshReport repeats the whole SetParam pass.
Option Explicit On
Imports BELMEVEL.Reports.Collection
Imports BELMEVEL.StockValuation
Imports ValuationFunction
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Grid


<Serializable(), _
ColorScheme(ENUM_COLORSCHEME.Green)> _
Partial Public Class frmStockVouchers : Inherits BaseReports : Implements IReportForm : Implements IWindowID

#Region "Enumerator"
    ''' <summary>
    ''' Column numbers for the grid. Two sets share the numbers 1 to 5: COL1, COL2, InOrOut,
    ''' Vch_Abbr and Narration run 1 to 5 just as mDate, Particulars, Vch_Details, Vch_Type and
    ''' Vch_No do, so hiding Vch_Abbr or Narration hides column 4 or 5. The figure columns run from
    ''' 6 (InwardQuantity) to 14 (ClosingVal).
    ''' </summary>
    Private Enum ECOL
        COL1 = 1
        COL2 = COL1 + 1
        InOrOut = COL2 + 1
        Vch_Abbr = InOrOut + 1
        Narration = Vch_Abbr + 1
        mDate = 1
        Particulars = mDate + 1
        Vch_Details = Particulars + 1
        Vch_Type = Vch_Details + 1
        Vch_No = Vch_Type + 1
        ''' <summary>
        ''' In, Out and Closing each take three adjacent columns, quantity then rate then value;
        ''' FillData and PutGrandTotalQtyRateValue reach rate and value as the quantity column plus
        ''' 1 and plus 2.
        ''' </summary>
        InwardQuantity = Vch_No + 1
        InwardRate = InwardQuantity + 1
        InwardVal = InwardRate + 1
        OutwardQuantity = InwardVal + 1
        OutwardRate = OutwardQuantity + 1
        OutwardVal = OutwardRate + 1
        ClosingQuantity = OutwardVal + 1
        ClosingRate = ClosingQuantity + 1
        ClosingVal = ClosingRate + 1
    End Enum
#End Region

    Private DisplayOptions As ParamStockVoucher
    Const iStartCol As Integer = ECOL.mDate
    Const iStartRow As Integer = 1
    ''' <summary>
    ''' Rows for the current stock item; SetParam replaces it on each call and the Closed handler
    ''' sets it to Nothing, while FillData and DrillDown index its Children.
    ''' </summary>
    Private data As Collection.StockVouchers.MainRow

    ' Totals
    Private InTotalQty As Decimal
    ''' <summary>
    ''' The In and Out fields are running sums over the voucher rows in FillData, reset to zero at
    ''' its start; the rate fields add the rows' rates one by one.
    ''' </summary>
    Private InTotalRate As Decimal
    Private InTotalValue As Decimal
    Private OutTotalQty As Decimal
    Private OutTotalRate As Decimal
    Private OutTotalValue As Decimal
    Private ConsumptionTotal As Decimal
    ''' <summary>
    ''' The closing fields are overwritten rather than summed, so after FillData they hold the last
    ''' voucher row's closing quantity, rate and value.
    ''' </summary>
    Private TotalClosingQty As Decimal
    Private TotalClosingRate As Decimal
    Private TotalClosingValue As Decimal

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub


#Region "Private procedures & functions"

    Private Sub Grd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        ' Plain D or Shift+D acts like a double click on the current cell; with Alt or Control
        ' held, one of the masked tests fails and the key is left alone.
        If e.KeyCode = Keys.D And (e.Modifiers And Keys.Alt) <> Keys.Alt And (e.Modifiers And Keys.Control) <> Keys.Control Then
            Me.Grd_CellDoubleClick(Me.Grd, New GridCellClickEventArgs(Me.Grd.DefaultExcelLikeCurrentCell.RowIndex, Me.Grd.DefaultExcelLikeCurrentCell.ColIndex))
        End If
    End Sub

    Private Sub Grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles Grd.CellDoubleClick

        DrillDown(e.rowIndex, e.colIndex)

    End Sub

    ''' <summary>
    ''' Grid rows map to data children by subtracting the fixed header rows: with the two rows set
    ''' in Customize, grid row 5 is Children(3). Header rows and rows that are not vouchers do
    ''' nothing.
    ''' </summary>
    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)
        ' Possible rows for the drilldown:
        ' - Vouchers row
        ' - All except voucher total

        If Not DisplayOptions.ShowDetailed Then Exit Sub

        If rowIndex >= Grd.Row.FixedHeaderCount Then
            Dim objVch As Collection.StockVouchers.VoucherRow
            ' Same as in FillData function
            objVch = Me.data.Children(rowIndex - Grd.Row.FixedHeaderCount)
            If objVch.isVchOrSub Then

                Dim lPostingID As Integer
                ' The NoStock vouchers should not drill
                If CType(Me.Grd.AdvanceInfo(rowIndex, ECOL.Vch_Type).Value, VoucherType) <> VoucherType.NoStock Then
                    ' The posting ID comes from the Tag that FillData stored on the hidden Vch_No
                    ' cell of the same row.
                    lPostingID = CInt(Me.Grd.AdvanceInfo(rowIndex, ECOL.Vch_No).Tag)
                    ModMain.LoadAndShowVoucher(lPostingID)
                End If
            End If
        End If

    End Sub

    Private Sub PrepareGridHeader()

        Const iHeaderRows As Integer = 2
        ' ECOL members are constants, so the ByRef column that PutHeader advances is a temporary
        ' copy and the change is dropped. Each header starts from the column given here, with
        ' labels in row 0 covering rows 0 and 1.
        Grd(0, ECOL.mDate).Text = "Date"
        Grd(0, ECOL.Particulars).Text = "Particulars"
        Grd(0, ECOL.Vch_Details).Text = "Vch Type / No."
        PutHeader("In", 0, ECOL.InwardQuantity)
        PutHeader("Out", 0, ECOL.OutwardQuantity)
        Dim bShowConsumption As Boolean
        bShowConsumption = False
        If DisplayOptions.ShowConsumption AndAlso DisplayOptions.ShowConsumed Then
            PutHeader("Consumed", 0, ECOL.ClosingQuantity, bShowConsumption)
        End If
        PutHeader("Closing", 0, ECOL.ClosingQuantity)

    End Sub

    ''' <summary>
    ''' Writes the label over rows lRow and lRow+1 and across as many columns as the first enabled
    ''' option needs: one for ShowQty, two for ShowRate, three for ShowValue. Select Case True takes
    ''' only the first true flag, so with ShowQty on the label covers just the quantity column. For
    ''' example, ShowQty off and ShowRate on with lCol 6 covers columns 6 to 7 and leaves lCol at 8.
    ''' With all three flags off, nothing is written.
    ''' </summary>
    Private Sub PutHeader(ByVal sInOut As String, ByVal lRow As Integer, ByRef lCol As Integer, Optional ByVal bShowConsumption As Boolean = False)
        ' puts the header - ("In/Out/Closing/Consumed") on top of the respective quantity column of the grid.
        Select Case True
            Case DisplayOptions.ShowQty
                Grd.UpdateRange(lRow, lCol, lRow + 1, lCol, sInOut)
                lCol = lCol + 1
            Case DisplayOptions.ShowRate
                Grd.UpdateRange(lRow, lCol, lRow + 1, lCol + 1, sInOut)
                lCol = lCol + 2
            Case DisplayOptions.ShowValue
                ' Under ShowValue the Consumed label covers one column instead of three.
                If sInOut = "Consumed" Then
                    Grd.UpdateRange(lRow, lCol, lRow + 1, lCol, sInOut)
                    lCol = lCol + 1
                Else
                    Grd.UpdateRange(lRow, lCol, lRow + 1, lCol + 2, sInOut)
                    lCol = lCol + 3
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Lays out both grids from DisplayOptions; it runs on Load and again on every SetParam.
    ''' </summary>
    Private Sub Customize()
        Dim grdGtWidth As Integer
        Grd.BeginInit()

        Me.Grd.Model.GridVisualStyles = Syncfusion.Windows.Forms.GridVisualStyles.Office2007Black
        Me.GrdGt.Model.GridVisualStyles = Syncfusion.Windows.Forms.GridVisualStyles.Office2007Black


        ' Both grids get 14 columns, the value of ECOL.ClosingVal, so every ECOL number is a valid
        ' column.
        Grd.ColCount = ECOL.ClosingVal
        ' The two fixed header rows hold the labels from PrepareGridHeader; FillData writes its
        ' data after them and DrillDown subtracts them to find a row's child.
        Grd.Row.FixedHeaderCount = 2
        GrdGt.ColCount = ECOL.ClosingVal
        GrdGt.Row.Count = 0
        GrdGt.Row.FixedHeaderCount = 1

        With Grd.DetailsTemplate.Grid
            .ColCount = 1
            .ColWidths(ECOL.Narration) = 20
        End With


        Me.GrdGt.ResumeLayout()

        Me.PrepareGridHeader()

        Me.Grd.ShowRowHeaders = False
        Me.GrdGt.ShowRowHeaders = False



        Grd.ColWidths(ECOL.mDate) = 82
        Grd.ColWidths(ECOL.Particulars) = 160
        Grd.ColWidths(ECOL.Vch_Details) = 130
        ' Vch_Type and Vch_No get zero width and are hidden below, yet they keep the values
        ' DrillDown reads.
        Grd.ColWidths(ECOL.Vch_Type) = 0
        Grd.ColWidths(ECOL.Vch_No) = 0
        Grd.ColWidths(ECOL.InwardQuantity) = 70
        Grd.ColWidths(ECOL.InwardRate) = 70
        Grd.ColWidths(ECOL.InwardVal) = 70
        Grd.ColWidths(ECOL.OutwardQuantity) = 70
        Grd.ColWidths(ECOL.OutwardRate) = 70
        Grd.ColWidths(ECOL.OutwardVal) = 70
        Grd.ColWidths(ECOL.ClosingQuantity) = 70
        Grd.ColWidths(ECOL.ClosingRate) = 70
        Grd.ColWidths(ECOL.ClosingVal) = 70

        ' Size of the GrdGt
        grdGtWidth = Grd.ColWidths(ECOL.mDate) + Grd.ColWidths(ECOL.Particulars) +
                      +Grd.ColWidths(ECOL.Vch_Details) + Grd.ColWidths(ECOL.Vch_Type) +
                     +Grd.ColWidths(ECOL.Vch_No) + Grd.ColWidths(ECOL.InwardQuantity) +
                     +Grd.ColWidths(ECOL.InwardRate) + Grd.ColWidths(ECOL.InwardVal) +
                     +Grd.ColWidths(ECOL.OutwardQuantity) + Grd.ColWidths(ECOL.OutwardRate) +
                     +Grd.ColWidths(ECOL.OutwardVal) + Grd.ColWidths(ECOL.ClosingQuantity) +
                     +Grd.ColWidths(ECOL.ClosingRate) + Grd.ColWidths(ECOL.ClosingVal)
        grdGtWidth = grdGtWidth + 20
        Grd.Name = "Grd"
        ' InOrOut shares column 3 with Vch_Details, which is shown.
        Grd.ColHidden(ECOL.Vch_Type) = True
        Grd.ColHidden(ECOL.Vch_Abbr) = True
        Grd.ColHidden(ECOL.Vch_No) = True
        Grd.ColHidden(ECOL.Narration) = True
        ' Particulars is hidden exactly when the Date column is hidden, in both grids.
        Grd.ColHidden(ECOL.Particulars) = Grd.ColHidden(ECOL.mDate)
        GrdGt.ColHidden(ECOL.Particulars) = GrdGt.ColHidden(ECOL.mDate)

        ' The total grid copies each main-grid width so its cells sit under the matching columns.
        GrdGt.ColWidths(ECOL.mDate) = Grd.ColWidths(ECOL.mDate)
        GrdGt.ColWidths(ECOL.Particulars) = Grd.ColWidths(ECOL.Particulars)
        GrdGt.ColWidths(ECOL.Vch_Details) = Grd.ColWidths(ECOL.Vch_Details)
        GrdGt.ColWidths(ECOL.Vch_Type) = Grd.ColWidths(ECOL.Vch_Type)
        GrdGt.ColWidths(ECOL.Vch_No) = Grd.ColWidths(ECOL.Vch_No)
        GrdGt.ColWidths(ECOL.InwardQuantity) = Grd.ColWidths(ECOL.InwardQuantity)
        GrdGt.ColWidths(ECOL.InwardRate) = Grd.ColWidths(ECOL.InwardRate)
        GrdGt.ColWidths(ECOL.InwardVal) = Grd.ColWidths(ECOL.InwardVal)
        GrdGt.ColWidths(ECOL.OutwardQuantity) = Grd.ColWidths(ECOL.OutwardQuantity)
        GrdGt.ColWidths(ECOL.OutwardRate) = Grd.ColWidths(ECOL.OutwardRate)
        GrdGt.ColWidths(ECOL.OutwardVal) = Grd.ColWidths(ECOL.OutwardVal)
        GrdGt.ColWidths(ECOL.ClosingQuantity) = Grd.ColWidths(ECOL.ClosingQuantity)
        GrdGt.ColWidths(ECOL.ClosingRate) = Grd.ColWidths(ECOL.ClosingRate)
        GrdGt.ColWidths(ECOL.ClosingVal) = Grd.ColWidths(ECOL.ClosingVal)

        Grd.Model.AutoSizeColumns = False
        Me.GrdGt.Model.AutoSizeColumns = False


        Grd.AllowEditing = False

        GrdGt.EndInit()

        GrdGt.Refresh()
        Me.Grd.Refresh()
        Me.GrdGt.Root = Grd.DetailsTemplate

        Grd.Grid.Invalidate()

        ' Set the row heights
        Grd.Grid.Model.RowHeights.ResetBySpan(0, Grd.Grid.RowCount)
        ' The headers take rows 0 and 1, so FillData starts its data after them.

        If Not DisplayOptions.ShowDetailed Then Grd.Row.Hide()

    End Sub

    ''' <summary>
    ''' Writes one grid row per child of data, starting after the header rows, then fills the grand
    ''' total grid. The row count is the header count plus the child count minus one: with 2 header
    ''' rows and 10 children, RowCount is 11 and the children fill rows 2 to 11.
    ''' </summary>
    Private Sub FillData()
        Dim iRow As Integer

        ' Reset the totals
        InTotalQty = 0
        InTotalRate = 0
        InTotalValue = 0
        OutTotalQty = 0
        OutTotalRate = 0
        OutTotalValue = 0
        TotalClosingQty = 0
        TotalClosingRate = 0
        TotalClosingValue = 0

        Grd.BeginInit()


        Grd.StartUpdatingRange()

        ' Gets the "Indexes" to start from
        iRow = Grd.Grid.Row.FixedHeaderCount

        ' Fills the "Data"
        data.Fill()

        ' Redefines the GridControl's RowCount
        Grd.RowCount = iRow + data.Children.Count - 1

        Dim lCol As Integer

        '' If there is no previous entry, 
        '' fill the Nil Value in Columns at row 1 of Grd
        lCol = 4
        ' When data reports no earlier entry, PrevEntryValue is written across columns 4 to 6 of
        ' the first data row before the loop runs.
        If Not data.IsPrevEntryExists Then
            Grd.UpdateRange(Grd.Grid.Row.FixedHeaderCount, lCol, Grd.Grid.Row.FixedHeaderCount, lCol + 2, data.PrevEntryValue)
        End If

        '' MAIN Loop
        Dim lowerData As Collection.StockVouchers.VoucherRow
        ' iRow advances for every child, voucher or not, so grid row and child index stay in step
        ' for DrillDown; rows that are not vouchers are left blank.
        For Each lowerData In data.Children
            Select Case True
                Case lowerData.isVchOrSub
                    Dim objVoucher As Inventory.VoucherData
                    objVoucher = CType(lowerData.PostingRef, Inventory.VoucherData)
                    If objVoucher.PostingID <> 0 Then Grd(iRow, ECOL.mDate).Text = objVoucher.VoucherDate.ToString("d-MMM-yyyy")
                    Grd(iRow, ECOL.Particulars).Text = objVoucher.Particulars
                    ' Trim drops the joining space when the voucher type or number is empty.
                    Grd(iRow, ECOL.Vch_Details).Text = Trim(objVoucher.VoucherType & " " & objVoucher.VoucherNo)
                    Grd(iRow, ECOL.Vch_No).Tag = objVoucher.PostingID
                    ' A row marked as goods in fills only the In columns, even if it is also
                    ' marked as goods out; the Out columns are filled only when the outward
                    ' quantity is not zero.
                    If lowerData.IsGoodsIn Then
                        ' Continue the drill down here
                        lCol = CInt(ECOL.InwardQuantity)
                        MIRIREL.Format.Voucher.FormattedQty(Grd, iRow, lCol, lowerData.Qty.In)
                        InTotalQty = InTotalQty + lowerData.Qty.In
                        MIRIREL.Format.Voucher.FormattedRate(Grd, iRow, lCol + 1, lowerData.Rate.In)
                        InTotalRate = InTotalRate + lowerData.Rate.In
                        MIRIREL.Format.Voucher.FormattedVal(Grd, iRow, lCol + 2, lowerData.Value.In)
                        InTotalValue = InTotalValue + lowerData.Value.In
                    ElseIf (lowerData.IsGoodsOut And lowerData.Qty.Out <> 0) Then
                        ' Continue the drill down here
                        lCol = CInt(ECOL.OutwardQuantity)
                        MIRIREL.Format.Voucher.FormattedQty(Grd, iRow, lCol, lowerData.Qty.Out)
                        OutTotalQty = OutTotalQty + lowerData.Qty.Out

                        MIRIREL.Format.Voucher.FormattedRate(Grd, iRow, lCol + 1, lowerData.Rate.Out)
                        OutTotalRate = OutTotalRate + lowerData.Rate.Out
                        MIRIREL.Format.Voucher.FormattedVal(Grd, iRow, lCol + 2, lowerData.Value.Out)
                        OutTotalValue = OutTotalValue + lowerData.Value.Out
                    End If
                    ' Voucher Closing amount
                    lCol = ECOL.ClosingQuantity
                    MIRIREL.Format.Voucher.FormattedQty(Grd, iRow, lCol, lowerData.Qty.Closing)
                    TotalClosingQty = lowerData.Qty.Closing
                    MIRIREL.Format.Voucher.FormattedRate(Grd, iRow, lCol + 1, lowerData.Rate.Closing)
                    TotalClosingRate = lowerData.Rate.Closing
                    MIRIREL.Format.Voucher.FormattedVal(Grd, iRow, lCol + 2, lowerData.Value.Closing)
                    TotalClosingValue = lowerData.Value.Closing
                    ' data.qty is rewritten on every voucher row, so after the loop it holds the
                    ' full In and Out sums and the last closing figures; with no voucher rows,
                    ' this code never writes it.
                    data.qty.InwardQuantity = InTotalQty
                    data.qty.InwardRate = InTotalRate
                    data.qty.InwardValue = InTotalValue
                    data.qty.OutwardQuantity = OutTotalQty
                    data.qty.OutwardRate = OutTotalRate
                    data.qty.OutwardValue = OutTotalValue

                    ' STOCK CLOSING BALANCE  TotalClosingQty, TotalClosingValue have to be there'
                    data.qty.ClosingQuantity = TotalClosingQty
                    data.qty.ClosingRate = TotalClosingRate
                    data.qty.ClosingValue = TotalClosingValue
            End Select
            iRow = iRow + 1
        Next

        Grd.EndUpdatingRange()


        ' Break the invalidate from the EndUpdatingRange
        Grd.Refresh()

        Grd.ScrollCellInView(iStartRow, 1)

        Grd.EndInit()

        GrdGt.BeginInit()
        GrdGt.StartUpdatingRange()
        ' fill the GrandTotal
        Dim RowCountTotal As Integer
        RowCountTotal = Me.GrdGt.RowCount
        With DisplayOptions
            ' The unit symbol and decimal places come from the item's stock record; the totals
            ' come from data.qty as written in the loop above.
            Me.FillGrandTotal(data.Stock.UnitOfQty, data.Stock.CountDecimalPlaces, Me.data)
            .TotalColumnID = False
        End With
        Me.GrdGt_LeftColChanged(Me.GrdGt, New Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs(0, ECOL.mDate, 0, ECOL.mDate))

        Me.GrdGt.EndUpdatingRange()
        GrdGt.EndInit()

        Me.GrdGt.Visible = True

    End Sub

    ''' <summary>
    ''' Writes one figure group of the grand total row. It picks the branch by the same first-true
    ''' order as PutHeader and advances lCol past what it wrote. With bShowConsumption it writes
    ''' dConsumption in one cell; otherwise quantity takes one cell, and rate or value takes two
    ''' cells holding the same number.
    ''' </summary>
    Private Sub PutGrandTotalQtyRateValue(ByRef lRow As Integer, ByVal cQty As Decimal, ByVal sUnitOfMeasure As String, ByVal cValue As Decimal, ByRef lCol As Integer, ByVal iDecimalPlaces As Integer, ByVal dConsumption As Decimal, Optional ByVal bShowConsumption As Boolean = False, Optional ByVal bHideConsumption As Boolean = False)

        Select Case True
            Case DisplayOptions.ShowQty
                If bShowConsumption Then
                    MIRIREL.Format.Int.SetQuantity(GrdGt, lRow, lCol, dConsumption, iDecimalPlaces, ,
                                            DisplayOptions.UnitForCalculation, sUnitOfMeasure, bOpeningBalance:=False)
                    lCol = lCol + 1
                Else
                    MIRIREL.Format.Int.SetQuantity(GrdGt, lRow, lCol, cQty, iDecimalPlaces, ,
                                            DisplayOptions.UnitForCalculation, sUnitOfMeasure, bOpeningBalance:=True)
                    ' This sets the main grid's column, not the total grid's; the calls in
                    ' FillGrandTotal that reach here pass bHideConsumption False, so the In, Out
                    ' and Closing quantity columns end up shown.
                    Grd.ColHidden(lCol) = bHideConsumption
                    lCol = lCol + 1
                End If
            Case DisplayOptions.ShowRate
                If bShowConsumption Then
                    MIRIREL.Format.Rate.SetRate(GrdGt, lRow, lCol, dConsumption, iDecimalPlaces)
                    lCol = lCol + 1
                Else
                    Dim cRate As Decimal = 0D
                    ' The rate is value over quantity without sign and stays 0 for zero quantity:
                    ' value -500 and quantity 20 give 25, written in both rate cells.
                    If cQty <> 0D Then cRate = Math.Abs(cValue / cQty)
                    MIRIREL.Format.Rate.SetRate(GrdGt, lRow, lCol, cRate:=cRate, iDecimalPlaces:=iDecimalPlaces)
                    lCol = lCol + 1
                    MIRIREL.Format.Rate.SetRate(GrdGt, lRow, lCol, cRate:=cRate, iDecimalPlaces:=iDecimalPlaces)
                    lCol = lCol + 1
                End If
            Case DisplayOptions.ShowValue
                If bShowConsumption Then
                    MIRIREL.Format.Value.SetValueN(GrdGt, lRow, lCol, Math.Abs(dConsumption), iDecimalPlaces)
                    lCol = lCol + 1
                Else
                    MIRIREL.Format.Value.SetValueN(GrdGt, lRow, lCol, Math.Abs(cValue), iDecimalPlaces)
                    lCol = lCol + 1
                    MIRIREL.Format.Value.SetValueN(GrdGt, lRow, lCol, Math.Abs(cValue), iDecimalPlaces)
                    lCol = lCol + 1
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Fills row 0 of the total grid: "Grand Total" in Particulars, then the In group from column
    ''' 6, the Out group from column 9 and the Closing group from column 12, each given
    ''' data.qty.ConsumptionQty as its consumption figure.
    ''' </summary>
    Private Sub FillGrandTotal(ByVal symbol As String, ByVal decimalPlaces As Integer, ByRef data As Collection.StockVouchers.MainRow)
        ' fills the grand total 
        GrdGt.Row.Count = 1
        With DisplayOptions
            GrdGt.EndUpdatingRange()
            Dim lRow As Integer = 0
            Dim lCol As Integer
            lCol = ECOL.Particulars
            GrdGt.UpdateRange(lRow, lCol, lRow, lCol, "Grand Total")
            ' puts the In Qty, In Rate and In Value total in the GrandTotal grid
            lCol = ECOL.InwardQuantity
            Me.PutGrandTotalQtyRateValue(lRow, data.qty.InwardQuantity, symbol, data.qty.InwardValue, lCol, decimalPlaces, data.qty.ConsumptionQty)
            ' puts the Out Qty, Out Rate and Out Value total in the GrandTotal grid
            lCol = ECOL.OutwardQuantity
            Me.PutGrandTotalQtyRateValue(lRow, data.qty.OutwardQuantity, symbol, data.qty.OutwardValue, lCol, decimalPlaces, data.qty.ConsumptionQty)
            ' puts the Closing Qty, Closing Rate and Closing Value total in the GrandTotal grid
            If .ShowConsumption Then
                lCol = ECOL.ClosingQuantity
                ' A consumption group is written first, at the Closing columns from
                ' ConsumptionQty, only when ShowConsumption is on.
                Me.PutGrandTotalQtyRateValue(lRow, data.qty.ClosingQuantity, symbol, data.qty.ClosingValue, lCol, decimalPlaces, data.qty.ConsumptionQty, True, True)
            End If
            lCol = ECOL.ClosingQuantity
            Me.PutGrandTotalQtyRateValue(lRow, data.qty.ClosingQuantity, symbol, data.qty.ClosingValue, lCol, decimalPlaces, data.qty.ConsumptionQty, False, False)

        End With
    End Sub

    Private Function FormatQty(ByVal value As Decimal) As String
        Dim retString As String
        If value = 0D Then
            retString = String.Empty
        Else
            retString = MIRIREL.Format.Qty.FormattedQtyString(data.Stock.UnitOfQty, data.Stock.CountDecimalPlaces, value, bOpeningBalance:=False, UnitForCalculation:=eUnitForCalculation.Numeric)
        End If
        Return retString
    End Function


    Private Sub frmStockVouchersForAvgAndFIFO_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Me.Customize()
    End Sub

    Private Sub frmStockVouchersForAvgAndFIFO_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
    End Sub

    Private Sub frmStockVouchersForAvgAndFIFO_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' Make the object 'Nothing'
        Me.data = Nothing
    End Sub

    ''' <summary>
    ''' A non-empty file name loads the options from that file through DeserializeObject. Nothing or
    ''' "" (VB compares Nothing as equal to "") gives defaults with detail, quantity, rate, value,
    ''' inwards, outwards and closing all on, so PutHeader and the grand total take their ShowQty
    ''' branches.
    ''' </summary>
    Public Overrides Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam

        Dim tmpDisplayOptions As ParamStockVoucher

        ' Do Absolute Minimum processing in this Sub
        Me.Cursor = Cursors.WaitCursor
        MyBase.Cursor = Cursors.WaitCursor
        ' Setup the Options

        If fileName <> "" Then
            DeserializeObject(tmpDisplayOptions, fileName)
        Else
            ' Take the options from the form itself'
            tmpDisplayOptions = New ParamStockVoucher With {.ShowDetailed = True, .ShowQty = True, .ShowRate = True, .ShowValue = True, .Inwards = True, .Outwards = True, .Closing = True}
        End If
        ' The argument is a ParamStockVoucher, not a String, so this call goes to the Object
        ' overload rather than back to this one.
        Me.SetParam(tmpDisplayOptions)

    End Sub

    ''' <summary>
    ''' Runs the whole report build: cast the options, fetch the rows, lay out the grids, then fill
    ''' them. Customize must run before FillData, because FillData relies on the header rows and
    ''' column count that Customize sets. CType throws InvalidCastException if Options is not a
    ''' ParamStockVoucher.
    ''' </summary>
    Public Overrides Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam

        ' the 'Options' parameter of the SetParam would be 
        ' a ParamOptions Object. 
        Me.DisplayOptions = CType(Options, ParamStockVoucher)
        ' StockVouchersData receives the options, and its GetData result is cast to the main row
        ' type that FillData and DrillDown read.
        Me.data = CType(New StockVouchersData With {.Options = DisplayOptions}.GetData(), Collection.StockVouchers.MainRow)
        Me.Text = "Stock Vouchers: " & data.StockItemName

        ' Customize the grid
        Me.Customize()
        ' Put data into the grid
        Me.FillData()

        Me.Cursor = Cursors.Default
        MyBase.Cursor = Cursors.Default
        Me.SetSortKey()
    End Sub

    ''' <summary>The rows come in date order (each grid row stays tied to its child for DrillDown),
    ''' so the date column is recorded as the grid's sort key; the rows are not reordered.</summary>
    Private Sub SetSortKey()
        Grd.SortedCols.Clear()
        Grd.SortedCols.Add(ECOL.mDate)
    End Sub

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        ' Needs DisplayOptions from an earlier SetParam.
        Return DisplayOptions.WindowID
    End Function

    Public Sub RefreshReport(ByVal sender As Object)
        ' Rebuilds everything from the current options: fresh data, layout and rows.
        Me.SetParam(Me.DisplayOptions)
    End Sub
    Private Sub GrdSV_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub

    Private Sub frmStockVouchersForAvgAndFIFO_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

    End Sub

    Private Sub IReportForm_ShowCustomize(ByVal eTab As eTabIndex, _
      Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) _
      Implements ICustomizable.ShowCustomize
        MyBase.ShowCustomize_Base(eTab, iUserTabIndex, DisplayOptions, selectControl)
    End Sub


    Private Sub GrdSV_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
        Dim iRow As Integer
        Dim iCol As Integer
        If e.colIndex = 1 Then
            iRow = e.rowIndex
            iCol = e.colIndex
        End If
    End Sub

    Public Sub ResizeToFit()

    End Sub

    Public Sub UpdateReport()
    End Sub

    Public Function GetReportTitle() As String
        GetReportTitle = Me.DisplayOptions.ReportName
    End Function

    Public Function GetDateRange() As String
        GetDateRange = Utility.Convert.DateRange(DisplayOptions.FromDate, DisplayOptions.ToDate)
    End Function

    Public Function GetGridMergeOrder() As Boolean()
        Return New Boolean() {False, True, True, False}
    End Function

    Public Overrides Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl()
        Return New GridControl() {Grd.Grid, GrdGt}
    End Function

    Private Sub GrdGt_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) _
                                                                        Handles GrdGt.LeftColChanged
    End Sub
#Region "Reports XML"
    Protected Overrides Function GetXML() As String
        Dim report As New Extension.ReportXML("Stock Summary")

        report.AddRow()
        ' Only the main grid's cells go into the XML; the grand total grid is not passed.
        report.FillData(Grd.Grid)

        Return report.ReportXMLString
    End Function
#End Region
#End Region

End Class
