' Shows a physical stock worksheet: each stock item's closing quantity, rate and value in the
' books, beside a blank column where the counted quantity can be written. SetParam, called
' directly or through RefreshReport, installs a ParamStockSummary and only restyles the grid.
' UpdateReport then fetches StockSummaryData for those options, and FillRows writes the rows.
' DisplayOptions must therefore be set before UpdateReport, DrillDown or the name lookups run. The
' grid is created in code and placed in pnlGridContainer, and GetGrids hands that same grid to the
' report host.
Imports ODMG = BOSASL.BELMEVEL.ODMG
Imports Syncfusion.Windows.Forms.Grid
Imports Utility = NORSAVANCommon.Utility
Imports BELMEVEL.BELMEVELExtension
Imports log4net
Imports NORSAVANApp = BOSASL.BELMEVEL.Application
Imports NORSAVANIntfce = BELMEVEL
Imports NORSAVANCommon.Constants
Imports BELMEVEL
Imports BOSCSLMail = CSLMail

<Serializable()> _
<ColorScheme(CType(902, ENUM_COLORSCHEME))> _
Public Class frmPhysicalStockWorksheet
    Implements NORSAVANIntfce.IReportForm, BELMEVEL.IWindowID


    ''' <summary>
    ''' Null until one of the SetParam overloads runs. GetDateRange, DrillDown, GetGroupName and
    ''' GetGodownName all read it, so calling any of them earlier throws NullReferenceException.
    ''' </summary>
    Private DisplayOptions As ParamStockSummary

    ''' <summary>
    ''' FillRows writes its headings in row 0 and its data from row 1 onward, starting at column 1.
    ''' Both constants fix those positions.
    ''' </summary>
    Private Const lStartCol As Integer = 1
    Private Const lStartRow As Integer = 1
    Private iStartCol As Integer
    Private iDataRow As Integer
    Private bSameSymbol As Boolean
    Private sSameSymbol As String
    Private iDecimalPlaces As Integer
    Dim flag As Boolean

    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        ' The designer declares the worksheet's grid but never makes it.
        grd = New Global.GridExtensions.MyGridControl With {.Dock = DockStyle.Fill}
        pnlGridContainer.Controls.Add(grd)
    End Sub

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        ' CStr on an enum value gives its underlying number as text, not the member name.
        Return CStr(eBELMEVELWindowIDs.en_frmPhysicalStock)

    End Function
    Public Shadows Sub RefreshReport(ByVal sender As Object) Implements NORSAVANIntfce.IReportForm.RefreshReport
        Me.SetParam()
    End Sub

    ''' <summary>Opens the options dialog (DlgCRPhysicalInventoryWorksheet, with the period); OK rebuilds the worksheet.</summary>
    Public Sub ShowCustomize(ByVal eTab As NORSAVANIntfce.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements NORSAVANIntfce.IReportForm.ShowCustomize
        ' The current DisplayOptions are handed to the base dialog helper, so a dialog opened
        ' before SetParam has run receives Nothing.
        ShowCustomize_Base(eTab, iUserTabIndex, DisplayOptions, selectControl)
    End Sub
    Public Shadows Function GetDateRange() As String Implements NORSAVANIntfce.IReportForm.GetDateRange
        ' Example: with StartDate of 1 January and EndDate of today, the result is " From " plus
        ' the formatted first date, then " To " plus the formatted second. A StartDate equal to
        ' Nothing (Date.MinValue) gives "". IIf evaluates both branches, so the dates are
        ' formatted even when "" is returned.
        Return CStr(IIf(DisplayOptions.StartDate <> Nothing, " From " & Utility.FormatDate(CStr(DisplayOptions.StartDate)) & " To " & Utility.FormatDate(CStr(DisplayOptions.EndDate)), ""))
    End Function

    Public Shadows Function GetGridMergeOrder() As Boolean() Implements NORSAVANIntfce.IReportForm.GetGridMergeOrder
        'The Summary Is retained as a single column
        'Hence the Merge column to true
        Return New Boolean() {True}
    End Function
    Public Shadows Function GetGrids() As GridControl() Implements NORSAVANIntfce.IReportForm.GetGrids
        ' Only the single worksheet grid is returned, matching the one True from
        ' GetGridMergeOrder.
        Return New GridControl() {grd}
    End Function
    Public Shadows Function GetReportTitle() As String Implements NORSAVANIntfce.IReportForm.GetReportTitle
        Return "Physical Stock Worksheet."
    End Function

    Public Sub ResizeToFit() Implements NORSAVANIntfce.IReportForm.ResizeToFit
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)

        ' Example: a dock panel 1200 wide with a 12-pixel grip box gives a form width of 1200 − 20
        ' − 12 = 1168. The height is worked out the same way.
        Me.Width = MDIHELPER.GetMDIParent.DockPanel.Width - 20 - Me.DockPanel.DockGripBox.Width
        Me.Height = MDIHELPER.GetMDIParent.DockPanel.Height - 20 - Me.DockPanel.DockGripBox.Height
    End Sub

    'Sets The Display Options
    Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements NORSAVANIntfce.IReportForm.SetParam
        ' Only the options and the column styles are set here; rows appear when UpdateReport runs.
        ' The Finally block restores the cursor even if building the options throws.
        Try
            Cursor = Cursors.WaitCursor

            'Set The Display Options
            DisplayOptions = New ParamStockSummary With {.StartDate = New Date(Today.Year, 1, 1), .EndDate = Today}
            DisplayOptions.Reset()

            'GetGrid Data
            Me.PrepareGridHeader()

        Finally
            Cursor = Cursors.Default

        End Try
    End Sub



    Public Overloads Sub SetParam(ByVal Options As Object) Implements NORSAVANIntfce.IReportForm.SetParam
        Try
            Cursor = Cursors.WaitCursor

            ' CType throws InvalidCastException for any object that is not a ParamStockSummary.
            ' Nothing is accepted and leaves DisplayOptions null.
            DisplayOptions = CType(Options, ParamStockSummary)

            'GetGrid Data
            Me.PrepareGridHeader()

        Finally
            Cursor = Cursors.Default

        End Try
    End Sub
    Public Sub UpdateReport() Implements NORSAVANIntfce.IReportForm.UpdateReport
        Try
            Cursor = Cursors.WaitCursor
            ' An Exit Sub inside Try still runs the Finally block, so the cursor is restored on
            ' this early return.
            If Me.grd Is Nothing Then Exit Sub


            ' The container's layout is suspended while the grid is restyled and refilled, so it
            ' is laid out once at ResumeLayout rather than after each change.
            Me.pnlGridContainer.SuspendLayout()

            Me.PrepareGridHeader()
            Dim level As Integer = 0
            ' Fetches the summary for the current options, casts the result to the stock summary
            ' data and passes its rows to FillRows. Level 0 means item names get no indent. A
            ' result of any other type makes the cast throw.
            FillRows(CType(CType(New StockSummaryData With {.Options = DisplayOptions}.GetData(), Collection.StockSummary.Data).Rows, Collection.StockSummary.RowCollection), level)

            Me.pnlGridContainer.ResumeLayout()
            Me.ResumeLayout()
            Me.Refresh()


        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Reapplies the column styles only, without refetching any rows.
    ''' </summary>
    Private Sub Customize()
        Try
            Cursor = Cursors.WaitCursor

            Me.PrepareGridHeader()
        Finally
            Cursor = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Builds one Formatting object of column alignments, measured from Utility.rCol, and adds it
    ''' to grd.Styles. Every call adds another style object. Taking rCol as r: column r is left
    ''' aligned, and columns r+1, r+2 and r+11 are right aligned.
    ''' </summary>
    Private Sub PrepareGridHeader()
        Dim lCol As Integer
        Dim lRow As Integer = 1

        Dim oStyle As GridExtensions.Formatting

        'Header Style
        oStyle = New GridExtensions.Formatting()

        'Remove Old Style Column Settings
        lCol = Utility.rCol

        oStyle = New GridExtensions.Formatting()
        oStyle.SetAlignment(GridRangeInfo.Cells(1, lCol, 0, lCol), GridExtensions.CellAlignment.LeftAligned)
        oStyle.SetAlignment(GridRangeInfo.Cells(1, lCol + 1, 0, lCol + 1), GridExtensions.CellAlignment.RightAligned)
        oStyle.SetAlignment(GridRangeInfo.Cells(1, lCol + 2, 0, lCol + 2), GridExtensions.CellAlignment.RightAligned)

        oStyle.SetAlignment(GridRangeInfo.Cells(1, lCol + 11, 0, lCol + 11), GridExtensions.CellAlignment.RightAligned)

        lCol += 1
        ' lCol is now r+1, so these two calls target header row 0 at columns r+7 and r+8.
        oStyle.SetAlignment(GridRangeInfo.Cells(0, lCol + 6, 0, lCol + 6), GridExtensions.CellAlignment.RightAligned)
        oStyle.SetAlignment(GridRangeInfo.Cells(0, lCol + 7, 0, lCol + 7), GridExtensions.CellAlignment.RightAligned)

        lCol += 5
        ' lCol is now r+6, so this range covers columns r+6 and r+7.
        oStyle.SetAlignment(GridRangeInfo.Cells(1, lCol, 0, lCol + 1), GridExtensions.CellAlignment.RightAligned)
        Me.grd.Styles.Add(oStyle)

    End Sub

    ''' <summary>
    ''' Writes two header cells in row 1: a quantity caption and then a value caption. With
    ''' bShowConsumption it writes "GRNWaste" and the options' voucher unit instead, which needs
    ''' DisplayOptions to be set. lCol is ByRef and comes back advanced by two, so the caller can
    ''' place the next pair straight after. Example: lCol 3 fills columns 3 and 4 and returns 5.
    ''' </summary>
    Private Sub PutHeader(ByVal sInOut As String, _
                          ByVal lRow As Integer, _
                          ByRef lCol As Integer, _
                          Optional ByVal bShowConsumption As Boolean = False)

        If bShowConsumption Then
            Me.grd(1, lCol) = "GRNWaste"
        Else
            Me.grd(1, lCol) = Utility.QuantityHeader
        End If
        lCol += 1

        If bShowConsumption Then
            Me.grd(1, lCol) = DisplayOptions.UOMVOUCHER
        Else
            Me.grd(1, lCol) = "ValueHeader"
        End If
        lCol += 1

    End Sub


    ''' <summary>
    ''' Colours rows 1 to RowCount alternately when Utility.RowBackColor is on, and leaves header
    ''' row 0 alone. Example: with three rows, rows 1 and 3 become ghost white and row 2 takes the
    ''' background colour.
    ''' </summary>
    Private Sub PutBorders()
        Dim oStyle As GridExtensions.Formatting
        Dim iCol As Integer
        Dim iRow As Integer
        Dim l As Integer
        l = Utility.rCol

        With Me.grd
            'For Background Color of Alternate Rows
            If Utility.RowBackColor Then
                For iRow = 1 To .RowCount
                    If (iRow Mod 2 = 0) Then
                        'iRow value = even# :
                        'Make the background color White
                        .Rows(iRow).BackColor = BackgroundColor
                    Else
                        'iRow value = odd # :
                        'Make it GhostWhite
                        .Rows(iRow).BackColor = ColorGhostWhite
                    End If
                Next iRow
            End If
        End With
    End Sub
    Private Sub FillColumn(ByRef rowIndex As Integer, _
                           ByRef col As Integer, _
                           ByRef column As BELMEVEL.Reports.Collection.StockSummary.Column, _
                           ByVal row As BELMEVEL.Reports.Collection.StockSummary.Row, _
                           ByVal FormatStyle As GridExtensions.Formatting, _
                           Optional ByVal bShowConsumption As Boolean = False)
        Dim style As GridExtensions.Formatting
        style = New GridExtensions.Formatting()


    End Sub

    ''' <summary>
    ''' The worksheet's rows: each stock item with its closing stock in the books as at the end date
    ''' (quantity, rate, value) and an empty column for the quantity counted.
    ''' </summary>
    Private Sub FillRows(ByRef rows As Collection.StockSummary.RowCollection, ByRef level As Integer, Optional ByVal startRow As Integer = -1)
        ' Five columns from lStartCol hold the name, the three book figures and the blank physical
        ' quantity column. RowCount equals the number of items because data starts at row 1.
        ' Example: three items give RowCount 3, with items in rows 1 to 3 and headings in row 0.
        grd.ColCount = lStartCol + 4
        grd.RowCount = rows.Count
        ' The keys are offsets from lStartCol, so the headings land in columns 1 to 5 of row 0.
        For Each h As KeyValuePair(Of Integer, String) In New Dictionary(Of Integer, String) From {{0, "Particulars"}, {1, "Book Quantity"}, {2, "Rate"}, {3, "Value"}, {4, "Physical Quantity"}}
            grd(0, lStartCol + h.Key).Text = h.Value
        Next
        grd.ColWidth(lStartCol) = 200
        For i As Integer = 0 To rows.Count - 1
            Dim row As Collection.StockSummary.Row = CType(rows(i), Collection.StockSummary.Row)
            ' Each level adds two leading spaces. With level 0, which UpdateReport passes, names
            ' are not indented.
            grd(lStartRow + i, lStartCol).Text = Space(level * 2) & row.Name
            grd(lStartRow + i, lStartCol + 1).CellValue = row.Closing.Quantity
            grd(lStartRow + i, lStartCol + 2).CellValue = row.Closing.Rate
            grd(lStartRow + i, lStartCol + 3).CellValue = row.Closing.Value
        Next
    End Sub

    Private Sub frmPhysicalStockWorksheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CustomizeView()
    End Sub

    Private Sub frmPhysicalStockWorksheet_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        Dim oGrid As GridExtensions.MyGridControl
        Dim iTotalWidth As Integer

        oGrid = CType(Me.ActiveGrid, GridExtensions.MyGridControl)
        ' Nothing is done when the form has no active grid.
        If oGrid Is Nothing Then Exit Sub

        Me.SuspendLayout()
        ' Me.Controls lists only the form's direct children, so the grid inside pnlGridContainer
        ' is not among those suspended and resumed here.
        For Each c As Control In Me.Controls
            If TypeOf c Is GridExtensions.MyGridControl Then CType(c, GridExtensions.MyGridControl).SuspendLayout()
        Next

        For Each c As Control In Me.Controls
            If TypeOf c Is GridExtensions.MyGridControl Then CType(c, GridExtensions.MyGridControl).ResumeLayout()
        Next
        Me.ResumeLayout()
        Me.Refresh()

    End Sub

    Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellClick

        Me.Cursor = Cursors.WaitCursor
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub frmPhysicalStockWorksheet_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

    End Sub

    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellDoubleClick

    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown

    End Sub
    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)

        Dim lngItemID As Integer
        Dim lngStockAtDate As Integer

        ' Reads DisplayOptions, so this throws if SetParam has not yet run.
        Dim strUnits As String = DisplayOptions.Unit

        With Me.grd

        End With
    End Sub

    ''' <summary>
    ''' Builds a pattern with a leading space, digit grouping and as many zero decimals as
    ''' decimalPlaces asks, capped at four. The symbol is not part of the output. Example: 2 places
    ''' give " #,##,##,##,##0.00", 6 places give four zeros, and 0 places give no decimal point.
    ''' .NET groups digits by the culture's group sizes, not by where the commas sit in the pattern.
    ''' </summary>
    Private Function GetFormattedQty(ByVal symbol As String, ByVal decimalPlaces As Integer, ByVal value As Decimal) As String
        Dim sFormat As String = " #,##,##,##,##0" + IIf(decimalPlaces > 0, "." + IIf(decimalPlaces > 4, New String("0", 4), New String("0", decimalPlaces)), "")

        ' A Decimal zero equals Nothing, so zero comes back as an empty string rather than as "0".
        If value = Nothing Then
            Return ""
        Else
            Return value.ToString(sFormat)
        End If


    End Function
    ''' <summary>
    ''' The row is not read: value is formatted as with symbol "Pcs" and 0 places. Example: 12.7
    ''' rounds to " 13".
    ''' </summary>
    Private Function GetFormattedQty(ByVal row As BELMEVEL.Reports.Collection.StockSummary.Row, ByVal value As Decimal) As String
        With row
            Return GetFormattedQty("Pcs", 0, value)
        End With
    End Function
    ''' <summary>
    ''' Returns "" when the options hold Value_Unspecified for the group, and otherwise the group's
    ''' name looked up by its ID. GetGodownName below does the same for the godown.
    ''' </summary>
    Private Function GetGroupName() As String
        If DisplayOptions.StockGroupID <> Value_Unspecified Then
            Return APP.StockGroup.GetName(DisplayOptions.StockGroupID)
        End If
        Return ""
    End Function
    Private Function GetGodownName() As String
        If DisplayOptions.GodownID <> Value_Unspecified Then
            Return APP.Godown.GetName(DisplayOptions.GodownID)
        End If
        Return ""
    End Function

End Class
