Imports BELMEVEL.Common
Imports BELMEVEL.Common.Trace
Imports Syncfusion.Windows.Forms.Grid
Imports TPPIAPI
Partial Public Class frmItemAllocation
    ''' <summary>
    ''' Back colour of cells the user may edit; other cells take the grid's non-editable colour.
    ''' </summary>
    Private ReadOnly clrEditableCell As Color = SystemColors.Window
    Private ReadOnly Property clrNoneditableCell() As Color
        Get
            Return grd.NonEditableCellBackColor
        End Get
    End Property
    ''' <summary>
    ''' Set while the screen fills the grid itself, so the cell checks are skipped.
    ''' </summary>
    Private SuppressValidation As Boolean
    Private Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(frmItemAllocation))
    Private sBaseUnit As String
    Public lbl_ActualQuantity As System.Windows.Forms.Label
    Public lbl_Amount As System.Windows.Forms.Label
    Public isFromRate As Boolean
    Public WithEvents grd As GridExtensions.DataEntryGrid
    Public IsAddMode As Boolean
    Public IsInDefaultMode As Boolean
    Public dtUnits As System.Data.DataTable
    Public Quantity As Decimal
    Public ExpiryDate As Boolean, MfgDate As Boolean, HasBatch As Boolean
    Public Unit As String
    Public cTotalAmount As Decimal
    Public cTotalActualQty As Decimal
    Public Rate As Decimal
    Private dtGodown As DataTable
    Public DistinctUnits As frmStkItem.DistinctUnits
    Public StockItem As IStockItem
    Private HasGodown As Boolean
    Private gId As Integer
    ''' <summary>
    ''' Row index constant for this grid; frmStandardRate uses 3 for its own grids.
    ''' </summary>
    Private Const iStartRow As Integer = 4
    Private BaseUnitDecimalPlaces As Integer
    ''' <summary>
    ''' Column indexes into grd.
    ''' </summary>
    Private Enum ITEM_ECOL
        Extra = 2
        Godown = 3
        ManufactureDate = 4
        ExpiryDate = 5
        ActualQty = 6
        BilledQty = 7
        Rate = 8
        Per = 9
        Discount = 10
        Amount = 11
    End Enum

#Region "DataStructure"
''' <summary>
''' Flag set describing which allocation features an item uses. Every field defaults to False.
''' </summary>
<Serializable()> Friend Structure StockItemParameters
    Dim HasUnits As Boolean
    Dim HasBatchDetails As Boolean
    Dim HasMfgDate As Boolean
    Dim HasExpiry_Date As Boolean
    Dim HasAdditionalUnit As Boolean
End Structure

#End Region
'---------------------------------
#Region "Constructor"
    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
#End Region
'----------------------------------
#Region "Form Events"
    ''' <summary>
    ''' Hides the form first. TAB is cleared after the Try, so it is reset even if setting
    ''' eventCancel or SuppressEscape throws.
    ''' </summary>
    Private Sub frmItemAllocation_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Hide()
        Try

            Me.eventCancel = True
            Me.SuppressEscape = True

        Catch ex As Exception
            log.Error(ex)
        End Try
        'For safer side
        Me.TAB = False
    End Sub
    Private Sub frmItemAllocationNEW_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
    '---------------------------------------------------------------------
    ''' <summary>
    ''' Processes occurance of Accept by Master framework
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------
    Private Sub frmItemAllocation_Accept(ByVal sender As Object, ByRef e As System.ComponentModel.CancelEventArgs) Handles MyBase.Accept
        Try
            ' AcceptScreen may set e.Cancel. The copies into columns 2 (Extra) and 3 (Godown) run
            ' only when the accept still stands.
            AcceptScreen(e)
            If Not e.Cancel Then
                CopyToOtherRowsAllocationAttribute(grd, 2)
                CopyToOtherRowsAllocationAttributeScheme(grd, 3)
                GetBatchAllocations()
            End If
        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub

    Private Sub grd_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)
        Try
            ' ValidateGridDetailsRow returns True when the row is valid, so its negation is what
            ' cancels the cell edit.
            Cancel = Not ValidateGridDetailsRow(rowIndex, colIndex, value, ID)
        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub

    Private Sub grd_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)
        Try
            ' The value is empty and ID is -1, and the result is discarded, so leaving a cell
            ' never holds the focus.
            ValidateGridDetailsRow(rowIndex, colIndex, "", -1)
        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
        Try

            ' Tab and Escape are handled here only while TAB is set. The cell-level handler below
            ' skips all keys in that state.
            If TAB Then

                ' With no row selected before the Tab selection, the key is left to the grid.
                If DataGridHelper.NoSelectedRowBeforeTabKeySelection(grd) Then
                    Exit Sub
                End If

                Select Case e.KeyCode

                    Case Keys.Tab
                        ' TAB is cleared first, so later key presses fall through until TAB is set
                        ' again. Handled stops the grid's own Tab move.
                        TAB = False

                        e.Handled = True

                        ValidateXML()
                    Case Keys.Escape
                        TAB = False

                        e.Handled = True
                        RollBack()
                End Select
            End If

        Catch ex As Exception
            log.Error(ex)
        End Try


    End Sub

    Private Sub grd_CurrentCellAltKeyDown(ByVal sender As Object, ByVal keyCode As System.Windows.Forms.Keys) Handles grd.CurrentCellAltKeyDown
        Try
            ' Only Alt+Up and Alt+Down validate the current row. The result only ends this handler
            ' early.
            Dim bDummy As Boolean
            Dim rowIndex As Integer = Me.grd.CurrentCell.RowIndex
            Dim colIndex As Integer = Me.grd.CurrentCell.ColIndex
            Select Case keyCode
                Case Keys.Down, Keys.Up
                    bDummy = ValidateGridDetailsRow(rowIndex, colIndex, "", -1)
                    If bDummy = False Then
                        Exit Sub
                    End If
            End Select
        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub
    Private Sub grd_CurrentCellKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.CurrentCellKeyDown
        Try

            ' While TAB is set, grd_KeyDown owns the keys.
            If TAB = True Then
                Exit Sub
            End If

            Dim rowIndex As Integer = Me.grd.CurrentCell.RowIndex
            Dim colIndex As Integer = Me.grd.CurrentCell.ColIndex
            ' Starts True. If grd_ValidateCell throws before assigning it, Cancel stays True and
            ' the Enter key is swallowed.
            Dim Cancel As Boolean = True
            '////////////////////////////
            'This is required to find the vertical scroll bar thumb
            Dim scrd() As Control = grd.Controls.Find("GridVertScrollBar", True)
            Dim scrv As ScrollBar
            '////////////////////////////
            Select Case e.KeyCode
                Case Keys.Enter
                    ' The -1 passed for bIsMouseClick converts to True.
                    grd_ValidateCell(rowIndex, colIndex, "", -1, Cancel, -1)
                    ' A failed validation marks the key handled, so Enter does not move the
                    ' current cell.
                    If Cancel And e.Handled = False Then
                        e.Handled = True
                        Exit Sub
                    End If
                    Select Case colIndex
                        Case ITEM_ECOL.Extra
                            ' A new row is appended only on Enter in the Extra column. The row
                            ' must be the last one holding a unit, the unit must be filled in, and
                            ' ValidateXML must pass.
                            Dim ID As Integer = LastUnitAddedGridRow(grd)
                            Dim str_ExtraUnit As String = grd.GetItemDataObject(rowIndex, colIndex)
                            If ID >= 1 AndAlso (rowIndex = ID) AndAlso str_ExtraUnit <> "" Then

                                If ValidateXML() Then

                                    ' The row is appended first so that StyleDetails can style the
                                    ' new row at rowIndex + 1. The date columns are restyled on
                                    ' the current row.
                                    AppendGridrows()
                                    StyleDetails(rowIndex + 1)
                                    StyleExpiryDateColumn(rowIndex, ITEM_ECOL.ExpiryDate, True)
                                    StyleManufacturingDateColumn(rowIndex, ITEM_ECOL.ManufactureDate, True)
                                    e.Handled = True


                                    If grd.RowCount > 1 Then
                                        ' If no control named GridVertScrollBar was found, scrd(0)
                                        ' throws and the exception is logged.
                                        scrv = CType(scrd(0), ScrollBar)

                                        ' Scrolls to the new row, clamped to the bar's Maximum.
                                        ' For example, Maximum 5 and rowIndex 7 gives 5, while
                                        ' rowIndex 3 gives 4.
                                        scrv.Value = IIf((scrv.Maximum >= rowIndex + 1), rowIndex + 1, scrv.Maximum)
                                    End If

                                End If
                            End If
                    End Select
                Case Keys.Escape
                    RollBack()
            End Select

        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub

    Private Sub GridLoad()
        Try
            ' The columns (ITEM_ECOL), captioned in the header row; an opening allocation uses no units, so Extra holds the batch.
            grd.ColCount = ITEM_ECOL.Amount
            Dim captions() As String = {"", "", "Batch", "Godown", "Mfg. Date", "Expiry Date", "Quantity", "Billed Qty", "Rate", "Per", "Disc %", "Amount"}
            For iCol As Integer = ITEM_ECOL.Extra To ITEM_ECOL.Amount
                grd(0, iCol).Text = captions(iCol)
            Next
            grd.ColWidths.SetSize(1, 0)
            For Each iCol As Integer In New Integer() {ITEM_ECOL.BilledQty, ITEM_ECOL.Per, ITEM_ECOL.Discount}
                grd.ColWidths.SetSize(iCol, 0)
            Next
            ' Data is loaded before the styling calls, which work on the loaded rows.
            grd_LoadData(grd, UnitAllocationDataTable)

            StyleColumns(grd, ITEM_ECOL.Extra, ITEM_ECOL.Rate, ITEM_ECOL.Per, ITEM_ECOL.Discount, ITEM_ECOL.Amount)
            FormatColumns(grd, True, True, True, False, False, True, ITEM_ECOL.Rate, ITEM_ECOL.Amount)

            StyleReadOnlyColumns(grd, False, ITEM_ECOL.Rate)

            StyleQuantityColumn(grd, False, False)
            grd.CurrentCell.MoveTo(1, 2)
            grd.Enabled = True
        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub


    Private Sub StyleBlankRow(ByVal iRow As Integer)
        Try
            grd(iRow, ITEM_ECOL.Rate).ReadOnly = False
            grd(iRow, ITEM_ECOL.Rate).BackColor = clrEditableCell
            grd(iRow, ITEM_ECOL.ActualQty).ReadOnly = False
            grd(iRow, ITEM_ECOL.ActualQty).BackColor = clrEditableCell

            ' Rows.Count is used as a Boolean, so this runs only when at least one unit row
            ' exists.
            If dtUnits IsNot Nothing AndAlso dtUnits.Rows.Count Then
                ' Extra becomes editable only when there is more than one unit. With a single
                ' unit, the Per column is locked instead.
                If Me.dtUnits.Rows.Count > 1 Then
                    grd(iRow, ITEM_ECOL.Extra).ReadOnly = False
                    grd(iRow, ITEM_ECOL.Extra).Enabled = True
                    grd(iRow, ITEM_ECOL.Extra).BackColor = clrEditableCell
                    grd(iRow, ITEM_ECOL.Extra).ReadOnly = False
                Else
                    grd(iRow, ITEM_ECOL.Per).ReadOnly = True
                End If
            End If
        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub

    Private Sub StyleTracking(ByVal iRow As Integer)
        Try

            If dtUnits IsNot Nothing AndAlso dtUnits.Rows.Count Then
                ' For items with an additional unit, the Extra cell is locked and drawn as
                ' non-editable.
                If StockItem.HasAdditionalUnit Then
                    grd(iRow, ITEM_ECOL.Extra).ReadOnly = True
                    grd(iRow, ITEM_ECOL.Extra).BackColor = clrNoneditableCell
                End If

            End If

        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub
    Private Sub LastRowDelete(ByVal iRow As Integer, ByVal iCol As Integer, Optional ByVal bIsKeypress As Boolean = False)
        Try
            Dim Gr As GridExtensions.DataEntryGrid = grd
            ' Clears the row's styles first, then re-enables its cells, restyles it as blank and
            ' recalculates the quantity.
            ClearRowCellStyles(Gr, iRow, iCol)

            ' On the keypress path, cells keep their Enabled state and only the date columns are
            ' restyled.
            If Not bIsKeypress Then
                Gr.Rows(iRow).Cells(ITEM_ECOL.Extra).Enabled = True
                Gr.Rows(iRow).Cells(ITEM_ECOL.ActualQty).Enabled = True
                Gr.Rows(iRow).Cells(ITEM_ECOL.ManufactureDate).Enabled = True
                Gr.Rows(iRow).Cells(ITEM_ECOL.ExpiryDate).Enabled = True
            End If

            '------------------------------------------
            StyleBlankRow(iRow)
            CalculateQuantity(iRow, bIsKeypress)
            If bIsKeypress = True Then
                StyleExpiryDateColumn(iRow, ITEM_ECOL.ExpiryDate, True)
                StyleManufacturingDateColumn(iRow, ITEM_ECOL.ManufactureDate, True)
            End If
            'setting Mfg and expiry date Style 
        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub
    Private Sub StyleMfgExpiryRow(ByVal iRow As Integer)
        Try
            ' ReplaceExistingText makes typing in a date cell overwrite its text instead of
            ' inserting into it.
            Me.grd(iRow, ITEM_ECOL.ExpiryDate).BackColor = clrEditableCell
            Me.grd(iRow, ITEM_ECOL.ExpiryDate).ReadOnly = False
            Me.grd(iRow, ITEM_ECOL.ExpiryDate).ReplaceExistingText = True
            Me.grd(iRow, ITEM_ECOL.ManufactureDate).BackColor = clrEditableCell
            Me.grd(iRow, ITEM_ECOL.ManufactureDate).ReadOnly = False
            Me.grd(iRow, ITEM_ECOL.ManufactureDate).ReplaceExistingText = True
        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub
    Private Sub AcceptScreen(ByRef e As System.ComponentModel.CancelEventArgs)
        Try

            'to stop the validatecell event
            SuppressValidation = True
            ' e.Cancel is not set here, so a failed check only stops this method and does not
            ' cancel the accept.
            If Not (ValidateGrid(grd.RowCount - 1, ITEM_ECOL.ActualQty, "0", -1)) Then Exit Sub


        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub
#End Region
'----------------------------------
#Region " Functions"
    Public Sub BeforeLoad()
        Try
            ' The grid is loaded and made read-only before the existing batch values are filled
            ' in.
            GridLoad()
            grd.Enabled = True
            GridReadOnly(Me.grd)
            ExistingBatchDetailsFillInGrid(Me, grd, "Batch Name", 2)
            ExistingBatchDetailsFillInGrid(Me, grd, "Expiry Date", 3)
            ExistingBatchDetailsFillInGrid(Me, grd, "Manufacturing Date", 4)
            FillBatchAllocations()


        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Fills dtGodown table with all godowns
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillGodownsDataTable()
        Try
            ' On failure the error is logged and dtGodown keeps its previous value, which is
            ' Nothing at first.
            dtGodown = TPPI.GetGodowns(New String() {"GodownId", "GstNewId", "Name"}, True, True)


        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Autofill quantity in first row
    ''' </summary>
    ''' <param name="currentRow">Current row</param>
    ''' <remarks></remarks>
    Private Sub AutoFillQuantity(ByVal currentRow As Integer)
        Try
            grd(currentRow, ITEM_ECOL.Godown).Text = GodownName(0)
            grd(currentRow, ITEM_ECOL.ActualQty).Text = Quantity.ToString("0.####")
            grd(currentRow, ITEM_ECOL.Rate).Text = Rate.ToString("0.00")

            If grd.RowCount < 3 Then
                Exit Sub
            End If

        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the parameters in grid for row to be on initial stage
    ''' </summary>
    ''' <param name="sParam1">Parameter column 1</param>
    ''' <param name="sParam2">Parameter column 2</param>
    ''' <param name="sParam3">Parameter column 3 </param>
    ''' <remarks></remarks>
    Private Sub SetParamForPFormatRow(ByVal sParam1 As String, ByVal sParam2 As String, ByVal sParam3 As String, ByVal nRow As String)

        Try

            ' nRow is a String that grd.Item uses as the row. Columns 2 and 3 are ITEM_ECOL.Extra
            ' and ITEM_ECOL.Godown.
            With grd
                'Godown ID column
                .Item(nRow, 0) = sParam1
                'Description column
                .Item(nRow, 2) = sParam2
                'Debit column
                .Item(nRow, 3) = sParam3
            End With

        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Used to insert new rows in grid and to shift rows down while deleting
    ''' </summary>
    ''' <param name="iRow">Current row where row is to be inserted</param>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------
    Private Sub InsertRows(ByVal iRow As Integer)
        Try
            ' Rows at and below iRow move down by one.
            grd.InsertRow(iRow)

        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fills row in grid for Godowns dropdown
    ''' </summary>
    ''' <param name="iRow"></param>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    Private Sub FillComboForGodown(ByVal iRow As Integer)
        Try
        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Validates a particular row in Grid
    ''' </summary>
    ''' <param name="iRow">Current row</param>
    ''' <param name="iCol">Current column</param>
    ''' <param name="sValue">Value of the current column</param>
    ''' <param name="iID">Id variable</param>
    ''' <returns>Boolean true or false</returns>
    ''' <remarks></remarks>
    Private Function ValidateGridDetailsRow(ByRef iRow As Integer, ByRef iCol As Integer, ByVal sValue As String, ByVal iID As Integer) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Validates a particular row in batch Allocation Grid
    ''' </summary>
    ''' <param name="iRow">Current row</param>
    ''' <param name="iCol">Current column</param>
    ''' <param name="sValue">Value of the current column</param>
    ''' <returns>Boolean true or false</returns>
    ''' <remarks></remarks>
    Private Function ValidateGridBatchAllocationRow(ByRef iRow As Integer, ByRef iCol As Integer, ByVal sValue As String) As Boolean
        Return True
    End Function

    Private Function GetTotal(ByVal rowIndex As Integer, ByVal value As Decimal) As Decimal
        Return 0
    End Function

    Private Function GetPartialTotal(ByVal rowIndex As Integer, ByVal value As Decimal) As Decimal
        Return False
    End Function


    ''' <summary>
    ''' Creates data structure, fills grid
    ''' </summary>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------
    Private Sub StyleDetails(ByVal iRow As Integer)
        Try
            If dtUnits IsNot Nothing AndAlso dtUnits.Rows.Count Then
                ' Grid row iRow maps to dtUnits row iRow - 1. A unit of a single space blanks the
                ' Extra column and skips all styling below, including the dates.
                If dtUnits.Rows(iRow - 1).Item("Units") = " " Then
                    grd.Item(iRow, ITEM_ECOL.Extra) = ""
                    Exit Sub
                End If
            End If

            If StockItem.HasAdditionalUnit Then

                ' Inserts an empty row at iRow and clears its cells before the column styles are
                ' reapplied to the grid.
                grd.InsertRow(iRow)
                grd.Rows(iRow).Cells.Clear()
                FormatColumns(grd, True, True, True, False, False, True, ITEM_ECOL.Rate, ITEM_ECOL.Amount)

                StyleColumns(grd, ITEM_ECOL.Extra, ITEM_ECOL.Rate, ITEM_ECOL.Per, ITEM_ECOL.Discount, ITEM_ECOL.Amount)

                StyleReadOnlyColumns(grd, False, ITEM_ECOL.Rate, ITEM_ECOL.Amount, ITEM_ECOL.ActualQty)
                grd(iRow, ITEM_ECOL.Discount).ReadOnly = False
                grd(iRow, ITEM_ECOL.Discount).BackColor = clrEditableCell

                'It will append new red when appendgridrow is performed
                grd.Distinct(ITEM_ECOL.Discount, True, , , 5)

            End If
            StyleExpiryDateColumn(iRow, ITEM_ECOL.ExpiryDate, True)
            StyleManufacturingDateColumn(iRow, ITEM_ECOL.ManufactureDate, True)
            StyleQuantityColumn(grd, False, False)

        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub

    Private Function ValidateXML() As Boolean
        Return False
    End Function

    Private Function SetConversionFactor(ByVal rowIndex As Integer, ByVal unit As Integer) As Decimal

        Return 1
    End Function

    ''' <summary>
    ''' The rows of dt whose column holds value, as a new table.
    ''' </summary>
    Private Function FilterTable(ByVal dt As DataTable, ByVal column As String, ByVal value As Object) As DataTable
        Dim result As DataTable = dt.Clone()
        For Each dr As DataRow In dt.Rows
            If Convert.ToString(dr(column)) = Convert.ToString(value) Then result.ImportRow(dr)
        Next
        Return result
    End Function

    ''' <summary>
    ''' A total as shown on the totals panel: digits grouped by commas, two decimals.
    ''' </summary>
    Private Function ToCommaSeparatedString(ByVal value As Object) As String
        Return CDec(Val(Convert.ToString(value))).ToString("#,##0.00")
    End Function

    ''' <summary>
    ''' The last grid row whose Extra (unit) cell holds a unit; 0 when none does.
    ''' </summary>
    Private Function LastUnitAddedGridRow(ByVal g As GridExtensions.DataEntryGrid) As Integer
        For iRow As Integer = g.RowCount To 1 Step -1
            If Convert.ToString(g.GetItemDataObject(iRow, ITEM_ECOL.Extra)) <> "" Then Return iRow
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Appends one empty row at the end of the grid.
    ''' </summary>
    Private Sub AppendGridrows()
        grd.AddRows(1)
    End Sub

    ''' <summary>
    ''' The expiry date cell of a row is editable only when the item keeps expiry dates and
    ''' bEditable is set; otherwise it is locked and drawn as non-editable.
    ''' </summary>
    Private Sub StyleExpiryDateColumn(ByVal iRow As Integer, ByVal iCol As Integer, ByVal bEditable As Boolean)
        StyleDateCell(iRow, iCol, bEditable AndAlso ExpiryDate)
    End Sub

    ''' <summary>
    ''' As StyleExpiryDateColumn, for the manufacturing date (items that keep one).
    ''' </summary>
    Private Sub StyleManufacturingDateColumn(ByVal iRow As Integer, ByVal iCol As Integer, ByVal bEditable As Boolean)
        StyleDateCell(iRow, iCol, bEditable AndAlso MfgDate)
    End Sub

    Private Sub StyleDateCell(ByVal iRow As Integer, ByVal iCol As Integer, ByVal bEditable As Boolean)
        grd(iRow, iCol).ReadOnly = Not bEditable
        grd(iRow, iCol).BackColor = IIf(bEditable, clrEditableCell, clrNoneditableCell)
    End Sub

    ''' <summary>
    ''' Locks every data cell of the grid and draws it as non-editable; the styling that follows
    ''' opens the cells a row may edit.
    ''' </summary>
    Private Sub GridReadOnly(ByVal g As GridExtensions.DataEntryGrid)
        For iRow As Integer = 1 To g.RowCount
            For iCol As Integer = 1 To g.ColCount
                g(iRow, iCol).ReadOnly = True
                g(iRow, iCol).BackColor = clrNoneditableCell
            Next
        Next
    End Sub

    ''' <summary>
    ''' The units of the item, one grid row each: grid row n shows dtUnits row n - 1.
    ''' </summary>
    Private ReadOnly Property UnitAllocationDataTable() As DataTable
        Get
            Return dtUnits
        End Get
    End Property

    ''' <summary>
    ''' Binds the grid to dt and shows one row per table row, its unit in the Extra column.
    ''' </summary>
    Private Sub grd_LoadData(ByVal g As GridExtensions.DataEntryGrid, ByVal dt As DataTable)
        g.DataTable = dt
        If dt Is Nothing Then Exit Sub
        g.RowCount = dt.Rows.Count
        For iRow As Integer = 1 To dt.Rows.Count
            g(iRow, ITEM_ECOL.Extra).CellValue = dt.Rows(iRow - 1).Item("Units")
        Next
    End Sub

    ''' <summary>
    ''' Draws the given columns of every row as editable cells.
    ''' </summary>
    Private Sub StyleColumns(ByVal g As GridExtensions.DataEntryGrid, ByVal ParamArray cols() As Integer)
        For iRow As Integer = 1 To g.RowCount
            For Each iCol As Integer In cols
                g(iRow, iCol).BackColor = clrEditableCell
            Next
        Next
    End Sub

    ''' <summary>
    ''' Gives the given columns the amount format (digits grouped, two decimals); the six flags
    ''' change nothing else in this grid.
    ''' </summary>
    Private Sub FormatColumns(ByVal g As GridExtensions.DataEntryGrid, ByVal b1 As Boolean, ByVal b2 As Boolean, ByVal b3 As Boolean, ByVal b4 As Boolean, ByVal b5 As Boolean, ByVal b6 As Boolean, ByVal ParamArray cols() As Integer)
        For Each iCol As Integer In cols
            g.SetColumnFormat(iCol, "#,##0.00")
        Next
    End Sub

    ''' <summary>
    ''' Locks the given columns of every row, or opens them when bEditable is set.
    ''' </summary>
    Private Sub StyleReadOnlyColumns(ByVal g As GridExtensions.DataEntryGrid, ByVal bEditable As Boolean, ByVal ParamArray cols() As Integer)
        For iRow As Integer = 1 To g.RowCount
            For Each iCol As Integer In cols
                g(iRow, iCol).ReadOnly = Not bEditable
                g(iRow, iCol).BackColor = IIf(bEditable, clrEditableCell, clrNoneditableCell)
            Next
        Next
    End Sub

    ''' <summary>
    ''' The actual and billed quantity columns of every row: editable or locked.
    ''' </summary>
    Private Sub StyleQuantityColumn(ByVal g As GridExtensions.DataEntryGrid, ByVal bActualEditable As Boolean, ByVal bBilledEditable As Boolean)
        StyleReadOnlyColumns(g, bActualEditable, ITEM_ECOL.ActualQty)
        StyleReadOnlyColumns(g, bBilledEditable, ITEM_ECOL.BilledQty)
    End Sub

    ''' <summary>
    ''' Escape: drops the edit of the current cell.
    ''' </summary>
    Private Sub RollBack()
        grd.CurrentCell.CancelEdit()
    End Sub

    ''' <summary>
    ''' Clears the cells of row iRow from column iCol on, back to blank editable cells.
    ''' </summary>
    Private Sub ClearRowCellStyles(ByVal g As GridExtensions.DataEntryGrid, ByVal iRow As Integer, ByVal iCol As Integer)
        For c As Integer = iCol To g.ColCount
            g(iRow, c).CellValue = Nothing
            g(iRow, c).ReadOnly = False
            g(iRow, c).BackColor = clrEditableCell
        Next
    End Sub

    ''' <summary>
    ''' The billed quantity of the row follows its actual quantity; the totals panel is refreshed.
    ''' </summary>
    Private Sub CalculateQuantity(ByVal iRow As Integer, ByVal bIsKeypress As Boolean)
        grd(iRow, ITEM_ECOL.BilledQty).CellValue = grd(iRow, ITEM_ECOL.ActualQty).CellValue
        TotalOnLabel(iRow, ITEM_ECOL.ActualQty)
    End Sub

    ''' <summary>
    ''' Copies the value in column iCol of the first row into the rows below that leave it blank.
    ''' </summary>
    Private Sub CopyToOtherRowsAllocationAttribute(ByVal g As GridExtensions.DataEntryGrid, ByVal iCol As Integer)
        For iRow As Integer = 2 To g.RowCount
            If Convert.ToString(g(iRow, iCol).CellValue) = "" Then g(iRow, iCol).CellValue = g(1, iCol).CellValue
        Next
    End Sub

    ''' <summary>
    ''' As CopyToOtherRowsAllocationAttribute, for the godown column.
    ''' </summary>
    Private Sub CopyToOtherRowsAllocationAttributeScheme(ByVal g As GridExtensions.DataEntryGrid, ByVal iCol As Integer)
        CopyToOtherRowsAllocationAttribute(g, iCol)
    End Sub

    ''' <summary>
    ''' The batch details of the item's rows: batch name, expiry and manufacturing date.
    ''' </summary>
    Private dtBatchDetails As DataTable

    ''' <summary>
    ''' Writes column columnName of the form's batch details into grid column iCol, row by row.
    ''' </summary>
    Private Sub ExistingBatchDetailsFillInGrid(ByVal frm As frmItemAllocation, ByVal g As GridExtensions.DataEntryGrid, ByVal columnName As String, ByVal iCol As Integer)
        If frm.dtBatchDetails Is Nothing Then Exit Sub
        For iRow As Integer = 1 To Math.Min(g.RowCount, frm.dtBatchDetails.Rows.Count)
            g(iRow, iCol).CellValue = frm.dtBatchDetails.Rows(iRow - 1).Item(columnName)
        Next
    End Sub

    ''' <summary>
    ''' Takes the batch details from the grid rows into the batch details table.
    ''' </summary>
    Private Sub FillBatchDetailsTable(ByVal g As GridExtensions.DataEntryGrid)
        dtBatchDetails = New DataTable()
        dtBatchDetails.Columns.Add("Batch Name")
        dtBatchDetails.Columns.Add("Expiry Date")
        dtBatchDetails.Columns.Add("Manufacturing Date")
        For iRow As Integer = 1 To g.RowCount
            dtBatchDetails.Rows.Add(g(iRow, 2).CellValue, g(iRow, 3).CellValue, g(iRow, 4).CellValue)
        Next
    End Sub

    ''' <summary>
    ''' Puts the batch details table back into the grid rows.
    ''' </summary>
    Private Sub GetBatchDetailsTable(ByVal g As GridExtensions.DataEntryGrid)
        ExistingBatchDetailsFillInGrid(Me, g, "Batch Name", 2)
        ExistingBatchDetailsFillInGrid(Me, g, "Expiry Date", 3)
        ExistingBatchDetailsFillInGrid(Me, g, "Manufacturing Date", 4)
    End Sub

    ''' <summary>
    ''' The rate of one sale unit: the base rate times the unit's conversion factor, rounded to the
    ''' unit's decimal places.
    ''' </summary>
    Private Function CalculateSaleUom(ByVal rate As Decimal, ByVal conversionFactor As Decimal, ByVal decimals As Integer) As Decimal
        Return Math.Round(rate * conversionFactor, decimals)
    End Function

    Private Function GetUnitIDFromSymbol(ByVal symbol As String) As Integer

        Try
            ' Returns the Id of the first unit whose S column matches the symbol. It returns 0
            ' when there is no match or dtUnits is Nothing, because Rows(0) then throws.
            Return FilterTable(dtUnits, "S", symbol).Rows(0)("Id")
        Catch ex As Exception

            Return 0
        End Try
    End Function
    Private Function FillAmount(ByVal rowIndex As Integer, ByVal actualQuantity As Decimal, ByVal rate As Decimal, ByVal unit As String) As Decimal
        ' Takes the first grid row whose Unit matches. If there is none, Rows(0) throws to the
        ' caller, since this overload has no Try.
        Dim dr As DataRow = FilterTable(grd.DataTable, "Unit", unit).Rows(0)
        Dim cConversionFactor As Decimal = CalculateSaleUom(rate, dr("ConversionFactor"), dr("Decimal"))
        ' Amount is actualQuantity times the sale rate that CalculateSaleUom derives from the
        ' unit's conversion factor and decimal places.
        Return actualQuantity * cConversionFactor
    End Function

    Private Function FillAmount(ByVal rowIndex As Integer, ByVal actualQuantity As Decimal, ByVal rate As Decimal, ByVal unit As Integer) As Decimal
        Return actualQuantity * rate * SetConversionFactor(rowIndex, unit)
    End Function

    ''' <summary>
    ''' Validates grid for godowns and quantity. Standard validation function comes here.
    ''' All other functions call this for validation
    ''' </summary>
    ''' <param name="rowIndex"></param>
    ''' <param name="colIndex"></param>
    ''' <param name="value"></param>
    ''' <param name="id"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ValidateGrid(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Checks for duplicate values in grid godown column. IBAPI will also check for duplicate values, 
    ''' but it will refresh the list before checking. Hence duplicate values are showing
    ''' </summary>
    ''' <param name="RowIndex"></param>
    ''' <param name="ColIndex"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------
    Private Function CheckDuplicateGodown(ByVal RowIndex As Integer, ByVal ColIndex As Integer) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Checks for duplicate godowns in grid. 
    ''' </summary>
    ''' <param name="rowIndex">Row index from grid cell where user has entered a new value</param>
    ''' <returns>Boolean. Godown has duplicates or not</returns>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------
    <Obsolete()> _
    Private Function CheckDuplicateGodownOld(ByVal rowIndex As Integer) As Boolean

        Return False
    End Function
    ''' <summary>
    ''' Purpose: To check duplicate serial number in godown grid
    ''' </summary>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------------------------------
    Private Function CheckDuplicateSerialNumber() As Boolean

        Return False

    End Function
    Public Sub NotifyInGrid(ByVal title As String, ByVal message As String, ByVal rowIndex As Integer, ByVal colIndex As Integer)
        Try
            grd.Notify(title, message, rowIndex, colIndex)

        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub

    Protected Overrides Sub AfterMasterSave(ByVal bSaveFromVoucher As Boolean)
        Try
            ' The Tag is set before the base call, so anything reading grd.Tag during the base
            ' save sees these column names.
            grd.Tag = "Column2,Column3"
            MyBase.AfterMasterSave(bSaveFromVoucher)

        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub
    Protected Overrides Sub AfterMasterSave2(ByVal e As BELMEVEL.MasterSaveEventArgs)
        Try
            ' Same Tag value as AfterMasterSave, so both save paths leave the grid in the same
            ' state.
            grd.Tag = "Column2,Column3"
            MyBase.AfterMasterSave2(e)

        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub

    Private Sub TotalOnLabel(ByVal iRow As Integer, ByVal iCol As Integer)

        Try

            ' Totals are read from grid row 0 whatever iRow and iCol are.
            Panel1.Text1 = ToCommaSeparatedString(grd.Item(0, ITEM_ECOL.BilledQty))
            Panel1.Text2 = ToCommaSeparatedString(grd.Item(0, ITEM_ECOL.ActualQty))
            Panel1.Text3 = ToCommaSeparatedString(grd.Item(0, ITEM_ECOL.Amount))
        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The opening batches of the item (StockItem.BatchAllocations), one row each, and a blank row for one more;
    ''' with none yet, the first row holds the opening quantity and rate in the main location (AutoFillQuantity).
    ''' </summary>
    Private Sub FillBatchAllocations()
        FillGodownsDataTable()
        Dim view As BaseView = CType(StockItem.BatchAllocations, BaseView)
        batches = view.DataTable.Select().Select(Function(r) CType(view.GetEntity(r), IStockItemBatchAllocation)).ToList()
        grd.RowCount = Math.Max(batches.Count, 1) + 1
        For iRow As Integer = 1 To grd.RowCount
            For Each iCol As Integer In New Integer() {ITEM_ECOL.Extra, ITEM_ECOL.Godown, ITEM_ECOL.ActualQty, ITEM_ECOL.Rate, ITEM_ECOL.Amount}
                grd(iRow, iCol).ReadOnly = False
                grd(iRow, iCol).BackColor = clrEditableCell
            Next
            StyleExpiryDateColumn(iRow, ITEM_ECOL.ExpiryDate, True)
            StyleManufacturingDateColumn(iRow, ITEM_ECOL.ManufactureDate, True)
            If iRow > batches.Count Then Continue For
            Dim ba As IStockItemBatchAllocation = batches(iRow - 1)
            grd(iRow, ITEM_ECOL.Extra).Text = ba.Batch
            grd(iRow, ITEM_ECOL.Godown).Text = GodownName(CInt(CType(ba, BaseEntity)("GodownID")))
            If CType(ba, BaseEntity)("ManufacturingDate") IsNot Nothing Then grd(iRow, ITEM_ECOL.ManufactureDate).Text = ba.ManufacturingDate.ToShortDateString()
            If CType(ba, BaseEntity)("ExpiryDate") IsNot Nothing Then grd(iRow, ITEM_ECOL.ExpiryDate).Text = ba.ExpiryDate.ToShortDateString()
            grd(iRow, ITEM_ECOL.ActualQty).Text = ba.OpeningBalance.ToString("0.####")
            grd(iRow, ITEM_ECOL.Rate).Text = ba.OpeningRate.ToString("0.00")
            grd(iRow, ITEM_ECOL.Amount).Text = ba.OpeningValue.ToString("0.00")
        Next
        If batches.Count = 0 Then AutoFillQuantity(1)
    End Sub

    ''' <summary>The batches shown in the grid, row n holding batches(n - 1).</summary>
    Private batches As List(Of IStockItemBatchAllocation)

    ''' <summary>The name of the godown whose key is id (dtGodown).</summary>
    Private Function GodownName(ByVal id As Integer) As String
        Dim found() As DataRow = dtGodown.Select("GodownId = " & id)
        Return If(found.Length = 0, "", CStr(found(0)("Name")))
    End Function

    ''' <summary>
    ''' Accept: each grid row with a quantity becomes (or alters) an opening batch of the item; a row emptied removes its
    ''' batch. A blank batch is the primary batch, a blank or unknown godown the main location; the amount is quantity x rate when left blank.
    ''' </summary>
    Private Sub GetBatchAllocations()
        For iRow As Integer = 1 To grd.RowCount
            Dim qty As Decimal = CDec(Val(grd(iRow, ITEM_ECOL.ActualQty).Text))
            If iRow <= batches.Count AndAlso qty = 0 Then CType(batches(iRow - 1), BaseEntity).Row.Delete()
            If qty = 0 Then Continue For
            Dim ba As IStockItemBatchAllocation = If(iRow <= batches.Count, batches(iRow - 1), StockItem.CreateBatchAllocationsRow())
            ba.Batch = If(grd(iRow, ITEM_ECOL.Extra).Text = "", Constants.PrimaryBatch, grd(iRow, ITEM_ECOL.Extra).Text)
            Dim godown() As DataRow = dtGodown.Select("Name = '" & grd(iRow, ITEM_ECOL.Godown).Text.Replace("'", "''") & "'")
            CType(ba, BaseEntity)("GodownID") = If(godown.Length = 0, 0, godown(0)("GodownId"))
            If IsDate(grd(iRow, ITEM_ECOL.ManufactureDate).Text) Then ba.ManufacturingDate = CDate(grd(iRow, ITEM_ECOL.ManufactureDate).Text)
            If IsDate(grd(iRow, ITEM_ECOL.ExpiryDate).Text) Then ba.ExpiryDate = CDate(grd(iRow, ITEM_ECOL.ExpiryDate).Text)
            ba.OpeningBalance = qty
            ba.OpeningRate = CDec(Val(grd(iRow, ITEM_ECOL.Rate).Text))
            ba.OpeningValue = If(grd(iRow, ITEM_ECOL.Amount).Text = "", qty * ba.OpeningRate, CDec(Val(grd(iRow, ITEM_ECOL.Amount).Text)))
        Next
    End Sub

    Public Sub FillBatchDetails()
        Try
            FillBatchDetailsTable(grd)
        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub
    Public Sub GetBatchDetails()
        Try
            GetBatchDetailsTable(grd)

        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub
    Private Function ValidateData() As Boolean

        Return True
    End Function
    Private Function ValidateGodownAndBatch() As Boolean
        Return True
    End Function

    Private Function ValidateBeforeClosing() As Boolean
        Return True
    End Function


    <Obsolete()> _
    Private Function CheckBeforeClosing1() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Calculates the decimal places in base unit which is used to calculate the amount according to the quantity
    ''' </summary>
    ''' <param name="BaseUnitID">Base Unit ID to be send for which decimal places has to be calculated</param>
    ''' <returns></returns>
    ''' <remarks>This is required Only in item allocation as it is needed.Since Actual quantity may be decimal values
    ''' Also for Non stock items actual quantity can be decimal and we are not storing actual quantity in Db for non stock item</remarks>
    Private Function GetDecimalPlaces(ByVal BaseUnitID As String) As Integer
        Return 0
    End Function

    Private Function showSerialNoDetails(ByRef rowIndex As Integer, ByVal sValue As String) As Boolean


        Return False

    End Function
    Private Sub ShowBatchAllocationAttributeDetailsForm(ByVal rowIndex As Integer, ByVal value As Decimal)
    End Sub
    Private Function showExtraUnitsOpeningBalance(ByRef rowIndex As Integer, ByVal sValue As String) As Boolean

        Return False
    End Function
#End Region

End Class
