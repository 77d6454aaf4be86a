' Shows period statistics in one four-column grid: voucher types with their voucher counts on the
' left, and the number of records in each master table on the right. UpdateReport counts vouchers
' per type with one grouped query. It then walks the types in name order, reads each name through
' GetAbbrAndName and sums the counts that match its id, adding a Total row last. Master counts
' come from one COUNT query per table, and the grid is sized to the longer list. SetParam must set
' DisplayOptions before UpdateReport, which reads its dates.
Option Strict Off
Option Explicit On
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Grouping
Imports APPLICATION
Imports BELMEVEL
<Serializable(), ColorScheme(ENUM_COLORSCHEME.Tabcolor)> Partial Public Class frmStatistics
    Implements IReportForm
    Implements IWindowID

    Public Local As ParamLocalStatistics
    ''' <summary>
    ''' Date range for the report; set by SetParam and read by UpdateReport and GetWindowID.
    ''' </summary>
    Public DisplayOptions As ParamStatistics

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.grd.ContextMenu = CreateContextMenu()
        'Add any initialization after the InitializeComponent() call.
    End Sub

#Region " Code Added by Controller "
#Region "Form_Event"
    Private Sub frmStatistics_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    Private Sub frmStatistics_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
    End Sub

    Private Sub grd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)

    End Sub
    ''' <summary>
    ''' The abbreviation and name of voucher type id (VoucherTypes); left as they are when there is none.
    ''' </summary>
    Private Sub GetAbbrAndName(ByVal id As Integer, ByRef Abbr As String, ByRef Name As String)
        ' The id is passed as parameter @p0 rather than joined into the SQL text.
        Dim dt As DataTable = New DBMisc().GetDataTableSQL("SELECT VoucherTypesAbbr, Name FROM VoucherTypes WHERE VoucherTypesID = @p0", id)
        ' Callers must preset Abbr and Name. UpdateReport passes empty strings, so a type id with
        ' no row is listed with an empty name.
        If dt.Rows.Count = 0 Then Return
        Abbr = CheckNullString(dt.Rows(0)("VoucherTypesAbbr"))
        Name = CheckNullString(dt.Rows(0)("Name"))
    End Sub
    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
    End Sub

    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)
    End Sub
#End Region
#End Region
    Private Sub BELMEVEL_ICustomizable_ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements BELMEVEL.ICustomizable.ShowCustomize
        ShowCustomizeDlg(eTab, iUserTabIndex, selectControl)
    End Sub
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return DisplayOptions.WindowID
    End Function
    Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        ' With no options yet, the period defaults to January 1 of the current year through today,
        ' passed through the other overload before SetDataTable runs.
        If DisplayOptions Is Nothing Then SetParam(New ParamStatistics With {.StartDate = New Date(Today.Year, 1, 1), .EndDate = Today})
        SetDataTable()

    End Sub
    Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        ' The cast fails for any object that is not a ParamStatistics; the options are also stored
        ' in the base form's Options.
        DisplayOptions = CType(Options, ParamStatistics)
        MyBase.Options = Options
    End Sub

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit
    End Sub

    ''' <summary>
    ''' The statistics of the period: each voucher type with the number of its vouchers (not cancelled,
    ''' not optional) and their total, beside the number of each kind of master.
    ''' </summary>
    Public Sub UpdateReport() Implements IReportForm.UpdateReport
        ' Both date bounds are inclusive. The counts are grouped once here and matched to each
        ' type in the loop below, instead of running a query per type.
        Dim vouchers As DataTable = New DBMisc().GetDataTableSQL("SELECT VoucherTypesID, COUNT(*) AS Vouchers FROM Vouchers WHERE IsCancelled = 0 AND IsOptional = 0 AND VoucherDate >= @p0 AND VoucherDate <= @p1 GROUP BY VoucherTypesID", DisplayOptions.StartDate, DisplayOptions.EndDate)
        ' Pairs of display name and count, in VoucherTypes name order, with the Total pair
        ' appended after the loop.
        Dim types As New List(Of KeyValuePair(Of String, Integer))
        For Each t As DataRow In New DBMisc().GetDataTableSQL("SELECT VoucherTypesID FROM VoucherTypes ORDER BY Name").Rows
            Dim abbr As String = "", name As String = ""
            GetAbbrAndName(CInt(t("VoucherTypesID")), abbr, name)
            ' A type with no vouchers in the period matches no grouped row and sums to zero, so it
            ' is still listed. The id is read through CheckNullDecimal and compared as a number.
            types.Add(New KeyValuePair(Of String, Integer)(name, vouchers.Select().Where(Function(v) CheckNullDecimal(v("VoucherTypesID")) = CInt(t("VoucherTypesID"))).Sum(Function(v) CInt(v("Vouchers")))))
        Next
        ' The Total sums every grouped count, so it also includes vouchers whose type id matched
        ' none of the listed types.
        types.Add(New KeyValuePair(Of String, Integer)("Total", vouchers.Select().Sum(Function(v) CInt(v("Vouchers")))))
        Dim masters As New List(Of KeyValuePair(Of String, Integer))
        ' Each pair is a caption and the table it counts. The table names are fixed here and
        ' joined into the SQL text; Group is bracketed because it is a SQL keyword.
        For Each m As String() In {({"Groups", "[Group]"}), ({"Ledgers", "LEDGER"}), ({"Stock Groups", "StockGroup"}), ({"Stock Items", "tblStockItem"}), ({"Godowns", "tblGodown"}), ({"Voucher Types", "VoucherTypes"})}
            masters.Add(New KeyValuePair(Of String, Integer)(m(0), CInt(New DBMisc().ExecuteQueryReturnField("SELECT COUNT(*) FROM " & m(1)))))
        Next
        grd.ColCount = 4
        ' Sized to the longer list: ten voucher types need eleven rows with Total against six
        ' masters, so RowCount is 11 and right-hand rows 7 to 11 stay unfilled.
        grd.RowCount = Math.Max(types.Count, masters.Count)
        grd(0, 1).Text = "Types of Vouchers"
        grd(0, 2).Text = "Count"
        grd(0, 3).Text = "Types of Masters"
        grd(0, 4).Text = "Count"
        grd.ColWidths(1) = 200
        grd.ColWidths(3) = 200
        ' Each side pairs a name column with the count column to its right: types use 1 and 2,
        ' masters 3 and 4. Item i lands on row i + 1, below the header row.
        For Each side As KeyValuePair(Of Integer, List(Of KeyValuePair(Of String, Integer))) In {New KeyValuePair(Of Integer, List(Of KeyValuePair(Of String, Integer)))(1, types), New KeyValuePair(Of Integer, List(Of KeyValuePair(Of String, Integer)))(3, masters)}
            For i As Integer = 0 To side.Value.Count - 1
                grd(i + 1, side.Key).Text = side.Value(i).Key
                grd(i + 1, side.Key + 1).CellValue = side.Value(i).Value
            Next
        Next
        ' The title is set here, so GetReportTitle returns it once the report has run.
        Text = "Statistics"
    End Sub

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return Me.Text
    End Function

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        Return MyBase.GetDateRange()
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        Return New GridControl() {Me.grd}
    End Function

    Private Sub frmStatistics_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    Protected Overrides Function GetXML() As String

    End Function

End Class

#Region "Parameter Class"
<Serializable()> Public Class ParamStatistics
    Inherits ReportOptionsBase
    Implements IParamStatistics

    Private mWindowID As String
    ''' <summary>
    ''' The constructor leaves this unset, so the form's GetWindowID returns whatever the creator of
    ''' these options assigned.
    ''' </summary>
    Public Property WindowID() As String Implements IParamStatistics.WindowID
        Get
            Return mWindowID
        End Get
        Set(ByVal Value As String)
            mWindowID = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Sub Reset()

    End Sub

End Class
''' <summary>
''' Start column and row, held by the form in its Local field.
''' </summary>
<Serializable()> Public Class ParamLocalStatistics
    Public StartCol As Integer
    Public Startrow As Integer
End Class
#End Region
