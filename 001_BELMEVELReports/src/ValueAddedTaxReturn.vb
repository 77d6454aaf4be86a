' Builds a value added tax return window with two three-column grids: a body grid, gcBase, and a
' totals grid, gcGT, whose columns are named by ECOL. Load runs Customize, InitialiseGrid and
' FillRows, then ExpandAll and FormatGrid, and only then hooks horizontal scrolling so that gcBase
' follows gcGT's left column. FillRows empties the body rows and styles header row 0 as disabled
' grey static text. RefreshReport repeats that fill. ParamValueAddedTaxReturn carries the options
' that SetParam stores.
Imports System.Data.OleDb
Imports Syncfusion.Windows.Forms.Grid
Imports BELMEVEL.Reports.Collection.GhanaVATAnalysis
Imports BELMEVEL.reports.Collection
Imports System.ComponentModel

<Serializable(), ColorScheme(BELMEVEL.ENUM_COLORSCHEME.CLASSIC_BLUE)> _
Public Class frmValueAddedTaxReturn
    Inherits BELMEVEL.Reports.BaseReports
    Implements BELMEVEL.IReportForm
    Implements BELMEVEL.IWindowID

    ''' <summary>
    ''' Column indexes shared by both grids. Column 0 has no name here, so the report columns are 1
    ''' to 3, and InitialiseGrid gives them widths of 120, 20 and 110.
    ''' </summary>
    Private Enum ECOL
        Particulars = 1
        SrNo = 2
        Amount = 3
    End Enum

    ''' <summary>
    ''' Stays Nothing until SetParam(Object) stores a ParamValueAddedTaxReturn.
    ''' </summary>
    Private DisplayOptions As ParamValueAddedTaxReturn


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Load runs this before InitialiseGrid, whose ColCount of 3 then replaces the 2 set here.
    ''' Swapping the two calls would leave both grids with two columns.
    ''' </summary>
    Private Sub Customize()
        App.MainForm.AddDataGridCustomization(gcBase)
        App.MainForm.AddDataGridCustomization(gcGT)

        With gcGT
            .ProxyProperties.ColCount = 2
            .Width = 530
            .ProxyProperties.SetColWidth(1, 1, 90)
            .ProxyProperties.SetColWidth(3, 3, 200)
            .DefaultColWidth = 90
            .GridHorizontalLine = GridRangeStatus.Disable
        End With

        With gcBase
            .ProxyProperties.ColCount = 2
            .Width = 520
            .ProxyProperties.SetColWidth(1, 1, 90)
            .ProxyProperties.SetColWidth(2, 2, 90)
            .ProxyProperties.SetColWidth(3, 3, 90)
            .DefaultColWidth = 90
            .GridHorizontalLine = GridRangeStatus.Disable
        End With

        updateBackColor(gcBase)

    End Sub
    Private Sub InitialiseGrid()
        With gcGT
            .ColCount = 3
            .FrozenCols = 0

            Me.Float(0, ECOL.SrNo) = 0
            Me.Float(0, ECOL.Amount) = 0.0

            .ColWidths(ECOL.Particulars, ECOL.Particulars) = 120
            .ColWidths(ECOL.SrNo, ECOL.SrNo) = 20
            .ColWidths(ECOL.Amount, ECOL.Amount) = 110

            .Refresh()
        End With


        With gcBase
            .GridHorizontalLine = GridRangeStatus.Disable
            .GridVerticalLine = GridRangeStatus.Disable


            .HideCurrentCellBorder = GridRangeStatus.True

            .ColCount = 3
            .RowCount = 1

            .FrozenCols = 0

            .ColWidths(ECOL.Particulars, ECOL.Particulars) = 120
            .ColWidths(ECOL.SrNo, ECOL.SrNo) = 20
            .ColWidths(ECOL.Amount, ECOL.Amount) = 110


            ' Each of the three header cells gets the same three steps: static styled type, blue
            ' style and that style's alignment. A new ECOL column needs the same three steps to
            ' match.
            .SetCellType(0, ECOL.Particulars, Syncfusion.Windows.Forms.Grid.GridCellTypeName.StaticTextStyled)
            .SetCellStyle(0, ECOL.Particulars, GridExtensions.GridStyle.BlueStyle)
            .Cells(0, ECOL.Particulars).Alignment = GridExtensions.GridStyle.BlueStyle.Alignment

            .SetCellType(0, ECOL.SrNo, Syncfusion.Windows.Forms.Grid.GridCellTypeName.StaticTextStyled)
            .SetCellStyle(0, ECOL.SrNo, GridExtensions.GridStyle.BlueStyle)
            .Cells(0, ECOL.SrNo).Alignment = GridExtensions.GridStyle.BlueStyle.Alignment

            .SetCellType(0, ECOL.Amount, Syncfusion.Windows.Forms.Grid.GridCellTypeName.StaticTextStyled)
            .SetCellStyle(0, ECOL.Amount, GridExtensions.GridStyle.BlueStyle)
            .Cells(0, ECOL.Amount).Alignment = GridExtensions.GridStyle.BlueStyle.Alignment


            ' Scrolls gcBase back to its first row after the layout changes.
            .TopRowIndex = 0


        End With


    End Sub
    ''' <summary>
    ''' There is no Try block, so DoStop closes the wait dialog only if no earlier step throws.
    ''' </summary>
    Private Sub FillRows()
        frmWait.DoStart()
        frmWait.DoProgress("Refreshing Report")

        ' A new Data object is built on each fill and handed to PutGrandTotal.
        Dim data As New Collection.GhanaVATAnalysis.Data

        ' RowCount 0 drops every body row before the header cells are restyled.
        gcBase.RowCount = 0

        PutGrandTotal(data)

        gcBase.Refresh()
        With gcBase
            .Cursor = Cursors.Arrow
        End With
        FormatGrid()
        frmWait.DoStop()
    End Sub


    ''' <summary>
    ''' Makes the three cells of row 0 disabled, control-grey, frozen and black-texted, and formats
    ''' the amount cell as right-aligned currency. It also turns off the main form's right-click.
    ''' </summary>
    Private Sub PutGrandTotal(ByVal data As Collection.GhanaVATAnalysis.Data)

        gcBase.Cells(0, ECOL.SrNo).CellType = GridCellTypeName.StaticText
        gcBase.Cells(0, ECOL.SrNo).Alignment = Syncfusion.Windows.Forms.Grid.GridTextAlign.LeftCenter
        gcBase.Cells(0, ECOL.SrNo).Enabled = False
        gcBase.Cells(0, ECOL.SrNo).BackColor = System.Drawing.SystemColors.Control
        gcBase.Cells(0, ECOL.SrNo).FrozenCol = True
        gcBase.Cells(0, ECOL.SrNo).ForeColor = System.Drawing.Color.Black


        gcBase.Cells(0, ECOL.Amount).CellType = GridCellTypeName.StaticTextCurrency
        gcBase.Cells(0, ECOL.Amount).Alignment = Syncfusion.Windows.Forms.Grid.GridTextAlign.Right
        gcBase.Cells(0, ECOL.Amount).Enabled = False
        gcBase.Cells(0, ECOL.Amount).BackColor = System.Drawing.SystemColors.Control
        gcBase.Cells(0, ECOL.Amount).FrozenCol = True
        gcBase.Cells(0, ECOL.Amount).ForeColor = System.Drawing.Color.Black

        gcBase.Cells(0, ECOL.Particulars).BackColor = System.Drawing.SystemColors.Control
        gcBase.Cells(0, ECOL.Particulars).FrozenCol = True
        gcBase.Cells(0, ECOL.Particulars).ForeColor = System.Drawing.Color.Black
        gcBase.Cells(0, ECOL.Particulars).Enabled = False


        App.MainForm.RightClickAvailable = False

    End Sub

    ''' <summary>
    ''' Customize must come before InitialiseGrid for the column count, and InitialiseGrid before
    ''' FillRows so the header cells exist. The scroll hook comes last.
    ''' </summary>
    Private Sub frmValueAddedTaxReturn_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Customize()
        InitialiseGrid()
        FillRows()
        ExpandAll()
        FormatGrid()
        AddHandler gcGT.LeftColChanged, AddressOf grdGT_LeftColChanged
    End Sub
    Private Sub frmValueAddedTaxReturn_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        FormatGrid()
    End Sub
    Private Sub frmValueAddedTaxReturn_KeyDown(ByVal eventSender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    ''' <summary>
    ''' Example: scrolling gcGT to column 2 sets gcBase.LeftColIndex to 2. The flag makes a
    ''' LeftColChanged raised by that copy return at once instead of recursing, and any grid
    ''' exception is swallowed.
    ''' </summary>
    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles gcGT.LeftColChanged
        Try
            If Not m_gridscrollled Then
                m_gridscrollled = True
                gcBase.LeftColIndex = gcGT.LeftColIndex

                m_gridscrollled = False
            End If
        Catch
        End Try
    End Sub
    Private Sub GridCellRightClickEvent(ByVal rowindex As Integer)
    End Sub
    Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
    End Sub
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub
    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)

    End Sub
    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
    End Sub
    ''' <summary>
    ''' Repeats FillRows without re-running the grid layout.
    ''' </summary>
    Public Sub RefreshReport(ByVal sender As Object)
        FillRows()
    End Sub

    Private Sub ICustomizable_ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements BELMEVEL.ICustomizable.ShowCustomize

    End Sub

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return enmWindows.ValueAddedTaxReturn

    End Function

    Public Sub SetParam(Optional ByVal fileName As String = "") Implements BELMEVEL.IReportForm.SetParam
    End Sub

    ''' <summary>
    ''' CType throws InvalidCastException for any object that is not a ParamValueAddedTaxReturn;
    ''' Nothing is stored as Nothing.
    ''' </summary>
    Public Sub SetParam(ByVal Options As Object) Implements BELMEVEL.IReportForm.SetParam
        DisplayOptions = CType(Options, ParamValueAddedTaxReturn)
    End Sub
    Public Sub ResizeToFit() Implements BELMEVEL.IReportForm.ResizeToFit
    End Sub

    Public Sub UpdateReport() Implements BELMEVEL.IReportForm.UpdateReport
    End Sub


    Public Function GetReportTitle() As String Implements BELMEVEL.IReportForm.GetReportTitle
        Return "Value Added Tax Return"
    End Function

    Public Function GetDateRange() As String Implements BELMEVEL.IReportForm.GetDateRange
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements BELMEVEL.IReportForm.GetGridMergeOrder
    End Function

    ''' <summary>
    ''' Body grid first, totals grid second.
    ''' </summary>
    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements BELMEVEL.IReportForm.GetGrids
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {gcBase, gcGT}
    End Function

    Protected Overrides Function GetXML() As String

    End Function


End Class


<Serializable()> _
Public Class ParamValueAddedTaxReturn

    Inherits BELMEVEL.Reports.ReportOptionsBase

    ''' <summary>
    ''' Reset runs from the constructor, so a new options object starts in the base class's reset
    ''' state.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Reset()
    End Sub


    Public Overrides Sub Reset()
        MyBase.Reset()

    End Sub

End Class
