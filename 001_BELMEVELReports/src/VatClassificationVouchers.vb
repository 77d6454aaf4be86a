' Builds a VAT classification vouchers report window and the objects that feed it. On load,
' Customize gives both grids eight proxy columns and freezes the first three of gcBase. FillData
' expands the chosen period, empties gcBase and writes a caption from the application dates and
' the options, while the grdGT scroll handler keeps gcBase aligned. VATClassificationVouchersData
' turns a ParamVatClassificationVouchers into a Data object carrying the chosen classification id.
' SetParam must run before the form loads, because FillData reads DisplayOptions at once.
Imports System.Data.OleDb
Imports Syncfusion.Windows.Forms.Grid

<Serializable(), ColorScheme(BELMEVEL.ENUM_COLORSCHEME.CLASSIC_BLUE)> Public Class frmVatClassificationVouchers
    Inherits BELMEVEL.Reports.BaseReports
    Implements BELMEVEL.IReportForm
    Implements BELMEVEL.IWindowID

    ''' <summary>
    ''' Eight report columns numbered 1 to 8, matching the ColCount of 8 set in Customize.
    ''' </summary>
    Private Enum ECOL

        VchrDate = 1
        PartyName = 2
        PartyName2 = 3
        TINNo = 4
        VoucherType = 5
        VoucherNumber = 6
        AssessbleValue = 7
        VATAmount = 8

    End Enum
    Private DisplayOptions As ParamVatClassificationVouchers
    Private startRow As Integer
    Private data As Collection.VATClassificationVouchers.Data
    Private lStartRow As Integer
    Private cTotOrdQty As Decimal
    Private cTotBalQty As Decimal
    Private cValue As Decimal
    Private cTotValue As Decimal
    Private cNoOfDays As Decimal
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Customize()
        App.MainForm.AddDataGridCustomization(gcBase)

        With grdGT
            .ProxyProperties.ColCount = 8
            .Width = 530
            .ProxyProperties.SetColWidth(1, 1, 90)
            .ProxyProperties.SetColWidth(3, 3, 200)
            .DefaultColWidth = 90
            .GridHorizontalLine = GridRangeStatus.Disable
        End With

        With gcBase
            .ProxyProperties.ColCount = 8
            .Width = 520
            ' FrozenCols 3 keeps VchrDate, PartyName and PartyName2 in view while the other
            ' columns scroll.
            .FrozenCols = 3
            .ProxyProperties.SetColWidth(1, 3, 90)
            .ProxyProperties.SetColWidth(4, 4, 90)
            .ProxyProperties.SetColWidth(5, 7, 90)
            .DefaultColWidth = 90
            .GridHorizontalLine = GridRangeStatus.Disable
        End With
        updateBackColor(gcBase)

    End Sub
    Private Sub InitialiseGrdDet()
        With grdGT


        End With

        With gcBase


            .GridHorizontalLine = GridRangeStatus.Disable
            .GridVerticalLine = GridRangeStatus.Disable

            .HideCurrentCellBorder = GridRangeStatus.True

            .RowCount = 1

        End With

    End Sub
    Private Sub PutGrandTotal(ByVal data As Collection.VATClassificationVouchers.Data)

    End Sub
    Private Sub frmVatClassificationVouchers_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Customize()

        FillData()
        FormatGrid()
        AddHandler grdGT.LeftColChanged, AddressOf grdGT_LeftColChanged

    End Sub
    Private Sub frmVatClassificationVouchers_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        FormatGrid()
    End Sub
    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles grdGT.LeftColChanged
        Try
            If Not m_gridscrollled Then
                m_gridscrollled = True
                gcBase.LeftColIndex = grdGT.LeftColIndex
                m_gridscrollled = False
            End If
        Catch
        End Try
    End Sub

    Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
        ' Only rows whose column-0 Tag equals RowType.Detail open a drill-down; other rows fall
        ' through.
        If gcBase.Cells(e.RowIndex, 0).Tag = RowType.Detail Then
            DrillDown(e.RowIndex)
        End If
    End Sub
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub
    Private Sub DrillDown(ByVal rowIndex As Integer)

    End Sub
    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
    End Sub
    Public Sub RefreshReport(ByVal sender As Object)
        FillData()
    End Sub
    Private Sub ICustomizable_ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements BELMEVEL.ICustomizable.ShowCustomize

    End Sub
    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return enmWindows.VATClassificationVoucher
    End Function
    ''' <summary>
    ''' The period is expanded first, and the caption, which reads App.DTFrom and App.DTTo, is built
    ''' after it.
    ''' </summary>
    Private Sub FillData()

        frmWait.DoStart()
        frmWait.DoProgress("Refreshing Report")

        ' DisplayOptions must already be set by SetParam. If it is Nothing, this line throws a
        ' NullReferenceException before any row is touched.
        ExpandDTFromPeriod(DisplayOptions.CustomPeriodID, DisplayOptions.fromDate, DisplayOptions.ToDate)

        gcBase.RowCount = 0
        ' Mask "0110" picks the second and third options, so the caption ends with the custom
        ' period and the from date joined by ", ", leaving out either one that is Nothing. Dates
        ' show as two-digit day, short month name and two-digit year.
        app.Mainform.acMain.Text = "VAT Classification Vouchers - " & App.DTFrom.ToString("dd MMM yy") & " - " & App.DTTo.ToString("dd MMM yy") & "  for " & Me.DisplayOptions.GetOptionString("0110")

        gcBase.Refresh()
        frmWait.DoStop()
    End Sub
    ''' <summary>
    ''' Without caller options a fresh ParamVatClassificationVouchers is used, so FillData has an
    ''' object to read.
    ''' </summary>
    Public Sub SetParam(Optional ByVal fileName As String = "") Implements BELMEVEL.IReportForm.SetParam
        DisplayOptions = New ParamVatClassificationVouchers
    End Sub
    Public Sub SetParam(ByVal Options As Object) Implements BELMEVEL.IReportForm.SetParam
        ' CType throws InvalidCastException for any object that is not a
        ' ParamVatClassificationVouchers.
        DisplayOptions = CType(Options, ParamVatClassificationVouchers)
    End Sub
    Public Sub ResizeToFit() Implements BELMEVEL.IReportForm.ResizeToFit
    End Sub
    Public Sub UpdateReport() Implements BELMEVEL.IReportForm.UpdateReport
    End Sub
    Public Function GetReportTitle() As String Implements BELMEVEL.IReportForm.GetReportTitle
    End Function
    Public Function GetDateRange() As String Implements BELMEVEL.IReportForm.GetDateRange
    End Function
    Public Function GetGridMergeOrder() As Boolean() Implements BELMEVEL.IReportForm.GetGridMergeOrder
    End Function
    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements BELMEVEL.IReportForm.GetGrids
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {gcBase, grdGT}
    End Function

    Private Sub frmVatClassificationVouchers_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.P AndAlso e.Control = True Then
        End If
    End Sub

    Protected Overrides Function GetXML() As String

    End Function
End Class

#Region "Class:VATClassificationVouchersData"

<Serializable()> Public Class VATClassificationVouchersData
    Implements IReportData

    Dim DisplayOptions As ParamVatClassificationVouchers



    ''' <summary>
    ''' Copies only the classification id from the options into a new Data object. Options must be
    ''' set first: DisplayOptions is Nothing until then, and the copy would throw.
    ''' </summary>
    Private Function PutVATData() As Collection.VATClassificationVouchers.Data

        Dim Data As New Collection.VATClassificationVouchers.Data


        Data.VATClassificationID = DisplayOptions.VatClassificationID

        Return Data

    End Function
    Public Function GetData() As Object Implements IReportData.GetData
        Return PutVATData()
    End Function

    ''' <summary>
    ''' Set casts with CType, so a value of another type throws InvalidCastException; Get hands back
    ''' the stored object itself.
    ''' </summary>
    Public Property Options() As Object Implements IReportData.Options
        Set(ByVal Value As Object)
            DisplayOptions = CType(Value, ParamVatClassificationVouchers)
        End Set
        Get
            Return DisplayOptions
        End Get
    End Property

End Class
#End Region

<Serializable()> Public Class ParamVatClassificationVouchers
    Inherits BELMEVEL.Reports.ReportOptionsBase
    Implements BELMEVEL.Reports.IParamVatClassificationVouchers


    Private mVatClassificationID As Integer
    ''' <summary>
    ''' Reset does not touch mVatClassificationID, so a new object keeps the Integer default of 0.
    ''' </summary>
    Public Property VatClassificationID() As Integer Implements IParamVatClassificationVouchers.VatClassificationID
        Get
            Return mVatClassificationID
        End Get
        Set(ByVal Value As Integer)
            mVatClassificationID = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()

        Reset()
    End Sub

    Public Overrides Sub Reset()
        MyBase.Reset()
    End Sub


    ''' <summary>
    ''' Typed as Object, so any value fits. GetOptionString prints these with ToString, and FillData
    ''' passes them unchanged to ExpandDTFromPeriod.
    ''' </summary>
    Public Property CustomPeriodID As Object
    Public Property ToDate As Object
    Public Property fromDate As Object

    ''' <summary>
    ''' The options a caption shows: each "1" in mask picks the option at its place (the VAT
    ''' classification, the period, the from date, the to date); the picked values are joined
    ''' with ", ".
    ''' </summary>
    Public Function GetOptionString(ByVal mask As String) As String
        ' This array fixes each mask position: 0 is the classification, 1 the period, 2 the from
        ' date and 3 the to date. The boxed Integer id is never Nothing, so a 1 at position 0
        ' always adds it.
        Dim values() As Object = {VatClassificationID, CustomPeriodID, fromDate, ToDate}
        Dim picked As New List(Of String)
        ' The loop stops at the shorter of mask and array. Mask "1" reads only the id, a
        ' six-character mask ignores its last two characters, and a Nothing mask throws on Length.
        For i As Integer = 0 To Math.Min(mask.Length, values.Length) - 1
            If mask(i) = "1"c AndAlso values(i) IsNot Nothing Then picked.Add(values(i).ToString())
        Next
        ' No picks gives an empty string. Mask "1001" with id 7 and a to date set gives "7, "
        ' followed by that date's ToString text.
        Return String.Join(", ", picked)
    End Function
End Class
