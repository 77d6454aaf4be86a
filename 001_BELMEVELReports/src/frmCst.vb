' Report form for the CST register, exposed to the host through IReportForm and IWindowID.
' RefreshReport hides GridControl1 and disables Save while the grid is initialized, then shows
' both again; pressing Enter on the form triggers it. DisplayConfigureForm opens frmAutoFillCST
' modally and keeps the form type, number and date the user entered in private fields. GetGrids
' returns GridControl1, and GetWindowID returns the WindowID of DisplayOptions.
Imports ADODB
Imports Reports.Data
Imports BELMEVEL.DateUtils
Imports BELMEVEL.Reports.Perf
Imports BELMEVEL.Reports.Pref
Imports BELMEVEL.Transaction
Imports BELMEVEL.BaseForm
Imports BELMEVEL
Imports BELMEVEL.Reports.CommonFuncs
Imports BELMEVEL.Reports.VchCommonFuncs
Imports GridExtensions
Imports Syncfusion.Drawing
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms
Imports BELMEVEL.eTabIndex
Imports TPPIAPI.Factories.Implementation


<ColorScheme(ENUM_COLORSCHEME.Reports)> _
<Serializable()> Public Class frmCst
    Implements IReportForm
    Implements IWindowID


    ''' <summary>
    ''' GetWindowID dereferences this field, so it must be assigned before that call.
    ''' </summary>
    Public DisplayOptions As ParamCst
    Private ds As DataSet
    ''' <summary>
    ''' Filled from frmAutoFillCST by DisplayConfigureForm, together with FormNumber and FormDate.
    ''' </summary>
    Private FormType As String
    Private FormNumber As String
    Private FormDate As Date
    Private dStartrow As Integer
    Private iStartCol As Integer

    ''' <summary>
    ''' One-based grid column positions for the register, from the voucher ID in column 1 to the
    ''' form date in column 11.
    ''' </summary>
    Private Enum ECOL
        ID = 1
        VDate = 2
        PARTICULARS = 3
        VType = 4
        VchNo = 5
        Ref = 6
        EffDate = 7
        GrossAmt = 8
        FormType = 9
        FormNo = 10
        FormDate = 11
    End Enum

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub PrepareHeader(ByRef DataRow As Integer)
    End Sub

    ''' <summary>
    ''' The grid is hidden and Save is disabled while the grid is rebuilt. The grid is shown,
    ''' Save enabled and the grid focused again at the end.
    ''' </summary>
    Private Sub RefreshReport(ByVal sender As Object)
        DebugStream("CST Register")
        GridControl1.Visible = False
        cmdSave.Enabled = False
        GridControl1.ForceInitialize()

        ' The grouping pass runs only if the grid still reports NotInitialized after
        ' ForceInitialize.
        If GridControl1.Initializing = GridExtensions.State.NotInitialized Then
            Dim iRowCount, i As Integer

            ' The row count is read once before the loop, so the inserts do not lengthen it. With
            ' 5 rows the loop runs for i = 2 to 4, which is three passes. Each pass inserts a row
            ' at index 2 and marks row 3 as a group row at level 1.
            iRowCount = GridControl1.Rows.Count
            For i = 2 To iRowCount - 1
                ' HeaderCount is set back to 1 on every pass, before each insert.
                GridControl1.Rows.HeaderCount = 1
                GridControl1.Rows.Insert(2)
                GridControl1.Rows.IsGroupRow(3) = True
                GridControl1.Rows.GroupLevel(3) = 1
            Next i
        End If

        GridControl1.Visible = True
        cmdSave.Enabled = True
        GridControl1.Focus()
    End Sub

    Private Sub Customize()
    End Sub


    Private Sub FillVouchers(ByRef datarow As Integer)
    End Sub

    Private Sub FillAutoCST()
    End Sub

    Private Sub DisplayConfigureForm()


        ' A new dialog is created on each call and passed to DaoWindows.ADOAddNew before it is
        ' shown modally with this form as owner.
        Dim fAutoFill As New frmAutoFillCST
        DaoWindows.ADOAddNew(fAutoFill)

        ' Only OK copies the values back; any other result leaves the earlier FormType, FormNumber
        ' and FormDate unchanged.
        If fAutoFill.ShowDialog(Me) = DialogResult.OK Then
            FormType = fAutoFill.FormType
            FormNumber = fAutoFill.FormNumber
            FormDate = fAutoFill.Formdate
        End If
    End Sub

    Private Function ValidateGrid(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) As Boolean
    End Function

    Protected Overloads Overrides Sub CreateLetter()

    End Sub

    Private Sub RefreshGrid(ByVal rowIndex As Integer, ByVal colindex As Integer)

    End Sub

    Private Sub SaveData()
    End Sub

    Private Sub UpdateRecords(ByVal VchId As String, ByVal FormNo As String, ByVal FormDate As String)
    End Sub

    Public Sub UpdateReport() Implements IReportForm.UpdateReport
    End Sub

    Public Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize
    End Sub

#Region "Dead code will not be used."

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
    End Function

    ''' <summary>
    ''' Returns a one-element array holding GridControl1; grdGT is not included.
    ''' </summary>
    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        Return New GridControl() {Me.GridControl1}
    End Function

    <Obsolete()> Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
    End Function

    Public Sub ResizeToFit()
    End Sub

    Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
    End Sub

    Public Sub SetParam1(ByVal Options As Object) Implements BELMEVEL.IReportForm.SetParam
    End Sub

#End Region

    ''' <summary>
    ''' Raises NullReferenceException if DisplayOptions has not been assigned.
    ''' </summary>
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return DisplayOptions.WindowID
    End Function

    Private Sub frmCst_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Enter rebuilds the report through RefreshReport; other keys pass through untouched.
    ''' </summary>
    Private Sub frmCst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call RefreshReport(Me)
        End If
    End Sub

    Private Sub GridControl1_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles GridControl1.CellDoubleClick
    End Sub

    Private Sub GridControl1_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean) Handles GridControl1.ValidateCell
    End Sub

    Private Sub GridControl1_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) Handles GridControl1.ValidateCellOnLostFocus
    End Sub

    Private Sub GridControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyDown
    End Sub

    Private Sub GridControl1_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles GridControl1.LeftColChanged

    End Sub

    Private Sub GrdGt_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles grdGT.LeftColChanged

    End Sub

    Private Sub GridControl1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.Resize
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
    End Sub

    <Obsolete()> Private Function GetLedgerName() As String
    End Function

End Class
