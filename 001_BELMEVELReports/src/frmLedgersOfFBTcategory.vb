' Shows a grid of the ledgers in one FBT category, with their expenditure, recovery, fringe value
' and tax amounts, and a second grid, grdGT, under it that holds the grand totals. SetParam must
' run before the form loads, because it fetches the data that Load passes to ShowGrid through the
' shared data field. ShowGrid fills the main grid with FillRows and the totals grid with
' PutGrandTotal. Enter, a double-click or the right-click menu calls DrillDown, which opens the
' ledger's monthly summary form for the same date range. The options class stores its dates in the
' base StartDate and EndDate, and the data class loads the category's vouchers.
#Region " Imports "
Imports BELMEVEL.Core
Imports BELMEVEL.Reports.Data
Imports BELMEVEL.BELMEVELTransactionData
Imports GridExtensions
Imports Syncfusion.Windows.Forms.Grid
#End Region

#Region "Form Code"
''' <summary>
''' Report form that needs SetParam before it is shown; the grids grd and grdGT and the menu fields
''' are shared by all its methods.
''' </summary>
<Serializable(), ColorSchemeAttribute(ENUM_COLORSCHEME.CS_SMARTLIST)> Public Class frmLedgersOfFBTcategory
	Inherits BaseReports
	Implements IReportForm, IWindowID

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

#Region " Variables & Constants "
    ''' <summary>
    ''' Options from the last SetParam call; DrillDown reuses their FromDate and ToDate for the
    ''' monthly summary.
    ''' </summary>
    Private DisplayOptions As ParamLedgersOfFBTcategory
	''' <summary>
	''' Report data loaded by SetParam and read by ShowGrid; it holds the voucher rows and the
	''' totals.
	''' </summary>
	Private data As BELMEVEL.Reports.Collection.FBT.VoucherData
	''' <summary>
	''' Grid column indexes start at 1 because column 0 is the row-header column, which ShowGrid
	''' sets to width 23 and locks; TotalTax, the last value (11), also serves as the column count.
	''' </summary>
	Private Enum ECOL
		LedgerName = 1
        ExpenditureAmount = 2
        AmountRecovered = 3
		NettExpenditure = 4
		Percenatage = 5
		ValueOfFringe = 6
        FBT = 7
        Surcharge = 8
        EducationCess = 9
        AddlEducationCess = 10
        TotalTax = 11
	End Enum
#End Region

#Region "Customization Functions"

	''' <summary>
	''' Sets the ledger column to width 100, lets the user resize it, and stops it from being
	''' dragged to another position.
	''' </summary>
	Private Sub Customize()
		'Build Columns
		'Auto size Some Columns
		grd.Cols.Width(ECOL.LedgerName) = 100
		grd.Cols.Resizeable(ECOL.LedgerName) = True
		grd.Moveable(0, ECOL.LedgerName) = False
	End Sub

#End Region

#Region "Initialisation"

	''' <summary>
	''' Puts the main grid back to an empty state with 11 data columns, no current cell, no sorting
	''' and no covered ranges; Load and ShowGrid both call it. Redraw stays off while the grid is
	''' changed, so it repaints once at the end.
	''' </summary>
	Private Sub InitialiseGrid()
		With grd
			.Redraw = False
			.RowCount = 0
            .ColCount = ECOL.TotalTax
            .FrozenCols = 0
            ' The totals grid is unfrozen together with the main grid, so the two start with the
            ' same column layout.
            grdGT.FrozenCols = 0

			.Rows.HeaderCount = 0
			.Cols.HeaderCount = 1
			.CurrentCellInfo = Nothing
			.TopRowIndex = 0
			' Moving to (-1, -1) leaves the grid with no current cell after the reset.
			.CurrentCell.MoveTo(-1, -1)
            .BaseStylesMap("Data").Font.Bold = False
            .SortedCols.Clear()
            ' Name the Columns
            .ColWidths.ResizeToFit(GridRangeInfo.Cols(1, .ColCount))
            .CoveredRanges.Clear()

			.Refresh()
            .Redraw = True

        End With

    End Sub

#End Region

#Region "Show and Fill Grid"

	''' <summary>
	''' Resets the grid, writes the column titles into row 1, fixes the widths and fills in the rows
	''' and totals; data must already be set by SetParam.
	''' </summary>
	Public Sub ShowGrid()
        With grd
            InitialiseGrid()
            ' Put Headers
            .BaseStylesMap("Header").StyleInfo.HorizontalAlignment = GridHorizontalAlignment.Center
            .ColCount = ECOL.TotalTax
            .RowCount = 1
            .FrozenCols = 1
            .Cols.HeaderCount = 1


            ' Every column gets a fixed width of 100, which replaces the widths set by ResizeToFit
            ' in InitialiseGrid.
            .ColWidths(ECOL.LedgerName) = 100
            .ColWidths(ECOL.ExpenditureAmount) = 100
            .ColWidths(ECOL.AmountRecovered) = 100
            .ColWidths(ECOL.NettExpenditure) = 100
            .ColWidths(ECOL.Percenatage) = 100
            .ColWidths(ECOL.ValueOfFringe) = 100
            .ColWidths(ECOL.FBT) = 100
            .ColWidths(ECOL.Surcharge) = 100
            .ColWidths(ECOL.EducationCess) = 100
            .ColWidths(ECOL.AddlEducationCess) = 100
            .ColWidths(ECOL.TotalTax) = 100

            ' Row 1 is an ordinary row that holds the titles; FillRows freezes it and starts the
            ' data at row 2.
            .Item(1, ECOL.LedgerName).Text = "Ledgers"

            .Item(1, ECOL.ExpenditureAmount).Text = "Expenditure (Rs.)"
            .Item(1, ECOL.AmountRecovered).Text = "Recovered (Rs.)"
            .Item(1, ECOL.NettExpenditure).Text = "Nett. Expenditure (Rs.)"
            .Item(1, ECOL.Percenatage).Text = "Fringe (%)"
            .Item(1, ECOL.ValueOfFringe).Text = "Value of Fringe (Rs.)"
            .Item(1, ECOL.FBT).Text = "FBT (Rs.)"
            .Item(1, ECOL.Surcharge).Text = "Surcharge (Rs.)"
            .Item(1, ECOL.EducationCess).Text = "Education Cess (Rs.)"
            .Item(1, ECOL.AddlEducationCess).Text = "Addl. Education Cess (Rs.)"
            .Item(1, ECOL.TotalTax).Text = "Total Tax (Rs.)"


            ' set Col Options	
            .ColCount = ECOL.TotalTax
            ' Column 0 is narrow and locked so the row-header column can't be edited.
            .ColWidths(0) = 23
            .Cols.Locked(0) = True

            ' Customize Grid
            Customize()

            ' Fill Grid
            FillRows(data.VoucherRows)
            ' Totals come from the data's own total fields rather than from sums of the grid
            ' cells.
            PutGrandTotal(data)
        End With
	End Sub

    ''' <summary>
    ''' Writes one grid row for each voucher row, starting at row 2 under the title row. When rows
    ''' follow each other with the same Particulars, only the first shows the ledger name. For
    ''' example, 3 rows give RowCount 4 and use rows 2 to 4; an empty collection leaves only the
    ''' title row.
    ''' </summary>
    Private Sub FillRows(ByRef rows As Collection.FBT.VoucherRowCollection)
        Dim rowIndex As Int32 = 1

        Try
            With grd
                grd.Redraw = False
                ' The extra row is the title row that ShowGrid wrote in row 1.
                .RowCount = rows.Count + 1
                .FrozenRows = 1
                'Used for multiple set of data in same report
                .Cols.HeaderCount = 0

                ' Starts empty, so the first row always shows its name unless its Particulars is
                ' also empty.
                Dim currLedger As String = String.Empty
                ' Loop through the rows collection. With the object assigned populate the columns for the rows
                For Each row As Collection.FBT.VoucherRow In rows

                    rowIndex = rowIndex + 1
                    ' A repeated ledger gets a blank name cell; DrillDown depends on this and
                    ' walks up to the first non-blank row.
                    If currLedger = row.Particulars Then

                        .Item(rowIndex, ECOL.LedgerName).Text = ""
                    Else
                        currLedger = row.Particulars
                        .Item(rowIndex, ECOL.LedgerName).Text = currLedger
                    End If
                    PutCurrencyFormat(grd.Item(rowIndex, ECOL.ExpenditureAmount)).CellValue = row.ExpenditureAmount
                    PutCurrencyFormat(grd.Item(rowIndex, ECOL.AmountRecovered)).CellValue = row.AmountRecovered
                    PutCurrencyFormat(grd.Item(rowIndex, ECOL.NettExpenditure)).CellValue = row.NettExpenditure
                    ' The percentage goes in as plain text, so it gets no currency formatting.
                    .Item(rowIndex, ECOL.Percenatage).Text = row.Percentage
                    PutCurrencyFormat(grd.Item(rowIndex, ECOL.ValueOfFringe)).CellValue = row.ValueOfFringe
                    PutCurrencyFormat(grd.Item(rowIndex, ECOL.FBT)).CellValue = row.FBT
                    PutCurrencyFormat(grd.Item(rowIndex, ECOL.Surcharge)).CellValue = row.Surcharge
                    PutCurrencyFormat(grd.Item(rowIndex, ECOL.EducationCess)).CellValue = row.EducationCess
                    PutCurrencyFormat(grd.Item(rowIndex, ECOL.AddlEducationCess)).CellValue = row.AddlEducationCess
                    PutCurrencyFormat(grd.Item(rowIndex, ECOL.TotalTax)).CellValue = row.TotalTax

                Next

                .Refresh()
                .Redraw = True
            End With
        Catch ex As Exception
            ' Exceptions are logged and not rethrown, so the form still goes on to fill the
            ' totals.
            MELLALIOLog.SNative.CLogger.LogError(ex, True)
        End Try


    End Sub

    ''' <summary>
    ''' Fills row 1 of the totals grid with the report totals. The ledger column is hidden and the
    ''' percentage column stays empty, because no total is kept for it.
    ''' </summary>
    Private Sub PutGrandTotal(ByVal data As Collection.FBT.VoucherData)
        Dim rowIndex As Int32
        With grdGT
            .Redraw = False
            .RowCount = 1
            .FrozenRows = 1
            .ColHidden(ECOL.LedgerName) = True

            ' Bolds the row-0 cells of each column that has a total.
            .Item(0, ECOL.ExpenditureAmount).Font.Bold = True
            .Item(0, ECOL.AmountRecovered).Font.Bold = True
            .Item(0, ECOL.NettExpenditure).Font.Bold = True
            .Item(0, ECOL.ValueOfFringe).Font.Bold = True
            .Item(0, ECOL.FBT).Font.Bold = True
            .Item(0, ECOL.Surcharge).Font.Bold = True
            .Item(0, ECOL.EducationCess).Font.Bold = True
            .Item(0, ECOL.AddlEducationCess).Font.Bold = True
            .Item(0, ECOL.TotalTax).Font.Bold = True

			rowIndex = 1
            PutCurrencyFormat(grdGT.Item(rowIndex, ECOL.ExpenditureAmount)).CellValue = data.TotalExpenditureAmount
            PutCurrencyFormat(grdGT.Item(rowIndex, ECOL.AmountRecovered)).CellValue = data.TotalAmountRecovered
            PutCurrencyFormat(grdGT.Item(rowIndex, ECOL.NettExpenditure)).CellValue = data.TotalNettExpenditure
            PutCurrencyFormat(grdGT.Item(rowIndex, ECOL.ValueOfFringe)).CellValue = data.TotalValueOfFringe
            PutCurrencyFormat(grdGT.Item(rowIndex, ECOL.FBT)).CellValue = data.FringeBenifitTax
            PutCurrencyFormat(grdGT.Item(rowIndex, ECOL.Surcharge)).CellValue = data.Surcharge
            PutCurrencyFormat(grdGT.Item(rowIndex, ECOL.EducationCess)).CellValue = data.EducationCess
            PutCurrencyFormat(grdGT.Item(rowIndex, ECOL.AddlEducationCess)).CellValue = data.AddlEducationCess
            PutCurrencyFormat(grdGT.Item(rowIndex, ECOL.TotalTax)).CellValue = data.TotalTaxPayable

            .Refresh()
            .Redraw = True
        End With
    End Sub

#End Region

#Region "Form Events"
	''' <summary>
	''' Gives the totals grid the main grid's column count, no border and no cell merging, so its
	''' columns line up under the main grid. It then fills both grids and puts focus on the main
	''' grid.
	''' </summary>
	Private Sub frmLedgersOfFBTcategory_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
		Me.ShowWaitCursor(True)

		'Set up grid
        grdGT.ColCount = ECOL.TotalTax
		grdGT.BorderStyle = BorderStyle.None
		InitialiseGrid()
		grdGT.Base.MergeCellsMode = GridCellMergingMode.None
		grdGT.Base.MergeCellsAllowRemoveBlocks = False

		'Show Grid
		ShowGrid()
		Me.ShowWaitCursor(False)
		grd.Focus()

	End Sub

	'UPGRADE_WARNING: Event frmLedgersOfFBTcategory.Resize may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub frmLedgersOfFBTcategory_Resize(ByVal eventSender As Object, ByVal eventArgs As EventArgs)
    End Sub

	''' <summary>
	''' Handles Enter on the form or the grid by drilling down from the current row.
	''' </summary>
	Private Sub frmLedgersOfFBTcategory_KeyDown(ByVal eventSender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown, grd.KeyDown
		Select Case e.KeyCode
			'UPGRADE_WARNING: KeyCode has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="42AC0739-BC21-4843-B30A-0D702E8DA104"'
			Case Keys.Return
				' KeyData includes the modifier keys, so Shift+Enter or Ctrl+Enter has KeyCode
				' Return but doesn't match here and doesn't drill down.
				Select Case e.KeyData
					Case Keys.Return
						' Drill Down to Voucher
						DrillDown(grd.Row, ECOL.LedgerName)
						' Marking the key as handled stops the grid's own Enter handling from also
						' running.
						e.Handled = True
				End Select
		End Select
	End Sub

	''' <summary>
	''' Runs when either grid scrolls sideways and sets the totals grid's first visible column to
	''' the main grid's, so the totals stay under their columns.
	''' </summary>
	Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles grdGT.LeftColChanged, grd.LeftColChanged
		grdGT.LeftCol = grd.LeftCol
	End Sub

    ''' <summary>
    ''' Row 0 is skipped. For any other row, it selects the ledger cell and shows the row menu.
    ''' Drill down is disabled when that cell holds either of the two contra-ledger names.
    ''' </summary>
    Private Sub GridCellRightClickEvent(ByVal rowindex As Integer)
        With grd
            If rowindex <> 0 Then
                .CurrentCell.MoveTo(rowindex, ECOL.LedgerName)

                mnuDrilldownToVoucher.Enabled = .Item(.Row, ECOL.LedgerName).Text <> LedgerConstants.PrimaryNames.SalesOtherTaxContraLedger AndAlso _
                                                .Item(.Row, ECOL.LedgerName).Text <> LedgerConstants.PrimaryNames.PurchaseOtherTaxContraLedger

                ShowShortCutMenu(mnuGridRowDetails)

            End If

        End With
    End Sub
	Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellClick
		' On right click show the popup menu.
		If e.ClickType = ClickType.Right Then
            GridCellRightClickEvent(grd.Row)
        End If
    End Sub

    ''' <summary>
    ''' Ctrl+C copies the grid selection; SuppressKeyPress also keeps the key press from reaching
    ''' the grid as a character.
    ''' </summary>
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
        If e.Control Then
            If e.KeyCode = Keys.C Then
                grd.Copy()
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the monthly summary form for the ledger of the given row, unless the current row is 0
    ''' or the FBT column was chosen. The loading panel is shown before the check and hidden after
    ''' it on both paths.
    ''' </summary>
    Private Sub DrillDown(ByVal rowIndex As Int32, ByVal colIndex As Int32)
        UI.ShowLoadingPanel(Me, String.Empty)
        With GetCurrentGrid()
            If .CurrentCell.RowIndex <> 0 AndAlso colIndex <> ECOL.FBT Then
                ' New Ledgerstatement Report
                Me.Cursor = Cursors.WaitCursor
                ' Moves up to the row that shows the ledger name; its repeated rows below leave it blank.
                Do While String.IsNullOrEmpty(.Item(rowIndex, ECOL.LedgerName).Text)
                    ' Example: if rows 2 to 4 all belong to one ledger, only row 2 shows its name,
                    ' so starting from row 4 this steps to 3 and then 2 and uses that name.
                    rowIndex -= 1
                Loop
                Dim WhichColumn As Int16 = GetSelectedColumn(rowIndex)

                Dim LedgerName As String
                Dim ParentName As String

                LedgerName = .Item(rowIndex, WhichColumn).Text
                ParentName = GetParentName(LedgerName)

                Dim _data As New LedgerMonthlySummaryData
                ' The summary covers the same FromDate to ToDate range as this report and is given
                ' _data.GetData as the function that loads its data.
                Dim myOption As New ParamLedgerMonthlySummary(LedgerName, RootPrimaryNames.Expenses, _
                                                                False, LedgerName, 0, DateOption.DateRange, _
                                                                DisplayOptions.FromDate, DisplayOptions.ToDate, _
                                                                DateRangeFormat.None, False, CostType.AllCostCentres, -1, _
                                                                True, True, ColumnHeader.Both, 0, False, _
                                                                ConsolidationState.AllExpandedVchWise, True, LedgerParentType.PriPlCost, AddressOf _data.GetData, num_Decimals.Decimal2)


                Dim frm As New frmLedgerMonthlySummary(myOption)
                frm.IsDrilldown = True
                frm.SetParam(myOption)
                ShowForm(frm)
                Me.Cursor = Cursors.Default
            End If
        End With
        UI.HideLoadingPanel(Me)
    End Sub

    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellDoubleClick
        ' The clicked column is passed in, so a double-click in the FBT column doesn't drill down.
        DrillDown(grd.Row, grd.Col)
    End Sub

#End Region

#Region "IReportForm Implementation"
    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
    End Sub
#End Region


#Region "ICustomizable Implementation"

    Private Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize

    End Sub

#End Region

#Region "IWindowID Implementation"

    ''' <summary>
    ''' Returns the fixed window identifier for this report.
    ''' </summary>
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return WID.Reports.FBT.LedgersOfFBTCategory
    End Function

#End Region

#Region "Setting and Updating data and parameter"

	''' <summary>
	''' Without options, the report covers 1 January of the current year through today, and
	''' CategoryID keeps its default value of 0.
	''' </summary>
	Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        SetParam(New ParamLedgersOfFBTcategory With {.FromDate = New Date(Today.Year, 1, 1), .ToDate = Today})
	End Sub

    ''' <summary>
    ''' Stores the options on the form and on the base class, fills in a blank title with the
    ''' module-name title, and then loads the data at once.
    ''' </summary>
    Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam

        DisplayOptions = Options
        MyBase.Options = Options

        If String.IsNullOrEmpty(DisplayOptions.Title) Then
            DisplayOptions.Title = GetReportTitle()
        End If
        Dim reportData As New LedgersOfFBTcategoryData()
        reportData.Options = DisplayOptions
        data = reportData.GetData()
    End Sub

#End Region

#Region "ResizeChildReports"
    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit

    End Sub
#End Region

#Region "IReportForm Implementation"
    Public Sub UpdateReport() Implements IReportForm.UpdateReport

    End Sub
    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        ' The title is the module-name resource string.
        Return ResString(TPPAPIResources.MODULE_NAME)
    End Function

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        Return Nothing
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
        Return Nothing
    End Function

    ' Win Print & Email Related
    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        ' Only the main grid is returned for printing and email, so the totals grid grdGT is left
        ' out.
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd}
    End Function

#End Region

#Region "BaseForm Overrides"
    Protected Overrides Function GetXML() As String
        Return Nothing
    End Function
#End Region

#Region "Row menu"
    ''' <summary>The right-click menu of a ledger row: drill down into the ledger's monthly summary.</summary>
    Private WithEvents mnuGridRowDetails As New ContextMenuStrip
    ''' <summary>
    ''' Created once and added to the row menu the first time ShowShortCutMenu runs;
    ''' GridCellRightClickEvent enables or disables it for each row.
    ''' </summary>
    Private WithEvents mnuDrilldownToVoucher As New ToolStripMenuItem("Drill down") With {.Name = "mnuDrilldownToVoucher"}

    Private Sub ShowShortCutMenu(ByVal menu As ContextMenuStrip)
        ' The Contains check stops the item from being added again on each right-click.
        If Not menu.Items.Contains(mnuDrilldownToVoucher) Then menu.Items.Add(mnuDrilldownToVoucher)
        ' The menu opens at the mouse position, converted to the grid's coordinates.
        menu.Show(grd, grd.PointToClient(Cursor.Position))
    End Sub

    Private Sub mnuDrilldownToVoucher_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuDrilldownToVoucher.Click
        DrillDown(grd.Row, grd.Col)
    End Sub

    ''' <summary>The column that names the row's ledger.</summary>
    Private Function GetSelectedColumn(ByVal rowIndex As Integer) As Int16
        ' Always returns the ledger column, whatever row is passed in.
        Return ECOL.LedgerName
    End Function

    ''' <summary>The name of the group the ledger is under ("" when the ledger is not found).
    ''' (LEDGER.ParentID is the [Group] it is under.)</summary>
    Private Function GetParentName(ByVal ledgerName As String) As String
        ' Looks up the name of the group the ledger belongs to by joining LEDGER to [Group] on
        ' ParentID. The ledger name is passed as a separate argument for @p0 rather than joined
        ' into the query text.
        Dim v As Object = New DBMisc().ExecuteQueryReturnField("SELECT g.Name FROM LEDGER l INNER JOIN [Group] g ON g.GroupID = l.ParentID WHERE l.Name = @p0", ledgerName)
        Return If(v Is Nothing OrElse TypeOf v Is DBNull, "", CStr(v))
    End Function
#End Region
End Class
#End Region

#Region "Reports Options"
''' <summary>
''' Options for this report; the dates are stored in the base class's StartDate and EndDate.
''' </summary>
<Serializable()> Public Class ParamLedgersOfFBTcategory
    Inherits ReportOptionsBase

    ''' <summary>
    ''' Category whose vouchers GetVoucherData loads; it is 0 unless it is set.
    ''' </summary>
    Public CategoryID As Int32

    Public Overrides Sub Reset()

    End Sub
    ''' <summary>The first and last day of the period: the options' StartDate and EndDate.</summary>
    Public Property FromDate As Object
        Get
            ' Both date properties are typed Object but use the base dates, so FromDate and
            ' StartDate are always the same value.
            Return StartDate
        End Get
        Set(ByVal value As Object)
            ' CDate converts the value when it is set, so a value that isn't a date throws here
            ' and never reaches the data load.
            StartDate = CDate(value)
        End Set
    End Property
    Public Property ToDate As Object
        Get
            Return EndDate
        End Get
        Set(ByVal value As Object)
            EndDate = CDate(value)
        End Set
    End Property
End Class
#End Region

#Region "Data"
''' <summary>
''' Loads the report data for a ParamLedgersOfFBTcategory; Options must be set before GetData is
''' called.
''' </summary>
<Serializable()> Public Class LedgersOfFBTcategoryData
	Implements IReportData

	Private DisplayOptions As ParamLedgersOfFBTcategory

	''' <summary>
	''' Returns the voucher data as Object; SetParam stores it in the form's data field.
	''' </summary>
	Public Function GetData() As Object Implements IReportData.GetData
        Return PutLedgersOfFBTcategoryData()
	End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
            Return DisplayOptions
        End Get
        Set(ByVal value As Object)
            DisplayOptions = value
        End Set
    End Property

    ''' <summary>
    ''' Loads the category's vouchers for the date range and swaps a Nothing row collection for an
    ''' empty one, so FillRows can count and loop over it safely.
    ''' </summary>
    Private Function PutLedgersOfFBTcategoryData() As Collection.FBT.VoucherData
        'Fill other Details
        Dim data As BELMEVEL.Reports.Collection.FBT.VoucherData = Collection.FBT.VoucherData.GetVoucherData(DisplayOptions.CategoryID, DisplayOptions.FromDate, DisplayOptions.ToDate)
        If data.VoucherRows Is Nothing Then data.VoucherRows = New Collection.FBT.VoucherRowCollection
        Return data
    End Function
End Class
#End Region
