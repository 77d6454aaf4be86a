' Declares a report form for TCS Form 27D. It shows vouchers in a Syncfusion grid whose columns
' follow ECOL. It takes its parameters from a ParamTCS27D and plugs into the host through
' IReportForm and IWindowID. Cell validation, grid refresh, saving and record updates are separate
' private steps that share the dataset and start row/column fields.
Imports System.Data

<Serializable()> _
<ColorScheme(ENUM_COLORSCHEME.NOENTRY)> _
Partial Public Class frmTCS27D
    Implements IReportForm, IWindowID

    ''' <summary>
    ''' Public field, not a property, so the host can set the ParamTCS27D (ledger ID and TDS flag)
    ''' directly before the form is refreshed.
    ''' </summary>
    Public DisplayOptions As ParamTCS27D

    Public Sub New()
        MyBase.New()

    End Sub

    Private ds As DataSet
    ''' <summary>
    ''' In VB this declaration makes both dStartrow and iStartCol Integer, not only the last name.
    ''' </summary>
    Private dStartrow, iStartCol As Integer


    ''' <summary>
    ''' DataRow is ByRef, so any change the method makes to the row value is seen by the caller,
    ''' letting header and voucher filling share one running row position.
    ''' </summary>
    Private Sub PrepareHeader(ByRef DataRow As Integer)

    End Sub

    Private Sub RefreshReport(ByVal sender As System.Object)

    End Sub


    'Customize Params for the report
    Private Sub Customize()

    End Sub

    ''' <summary>
    ''' Grid column positions start at 1, not 0; inserting a column means renumbering every later
    ''' member, and any code that indexes by these values shifts with it.
    ''' </summary>
    Private Enum ECOL
        ID = 1
        VDate = 2
        PARTICULARS = 3
        Form27DIssueDate = 4
        VType = 5
        VNo = 6
        Debit = 7
        Credit = 8
    End Enum
    ''' <summary>
    ''' datarow is ByRef for the same reason as in PrepareHeader: the caller's row counter carries
    ''' on from where this method leaves it.
    ''' </summary>
    Private Sub FillVouchers(ByRef datarow As Integer)

    End Sub

    ''' <summary>
    ''' rowIndex and colIndex are ByRef, so the method can move the caller's current cell. value
    ''' arrives as a String, whatever the column type.
    ''' </summary>
    Private Function ValidateGrid(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer) As Boolean

    End Function

    Private Sub RefreshGrid(ByVal rowIndex As Integer, ByVal colindex As Integer)

    End Sub

    Private Sub SaveData()

    End Sub

    ''' <summary>
    ''' Takes both the voucher id and the Form 27D date as strings; callers must format the date
    ''' before passing it.
    ''' </summary>
    Private Sub UpdateRecords(ByVal VchId As String, ByVal Form27DDate As String)

    End Sub

    'Interface Implementation for BaseReport
    Public Sub UpdateReport() Implements IReportForm.UpdateReport

    End Sub

    ''' <summary>
    ''' iUserTabIndex defaults to 0 and selectControl to Nothing, so callers may pass only the tab.
    ''' </summary>
    Public Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements IReportForm.ShowCustomize


    End Sub

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange

    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
    End Function

    ''' <summary>
    ''' Marked Obsolete, so any compiled call raises a compiler warning; it still returns the fixed
    ''' title.
    ''' </summary>
    <Obsolete()> _
    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return "TCS Form 27D"
    End Function

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit

    End Sub

    Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam

    End Sub
    ''' <summary>
    ''' Implements the Object-taking overload of IReportForm.SetParam; VB allows the implementing
    ''' method a different name than the interface member.
    ''' </summary>
    Public Sub SetParam1(ByVal Options As Object) Implements IReportForm.SetParam

    End Sub
    Public Function GetWindowID() As String Implements IWindowID.GetWindowID

    End Function

#Region "Methods And Event Handlers"

    Private Sub frmTCS27D_Load(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub frmTCS27D_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)


    End Sub

    Private Sub GridControl1_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)

    End Sub

    ''' <summary>
    ''' Cancel is ByRef, so setting it True reports the cell as rejected back to the caller;
    ''' bIsMouseClick tells a mouse-triggered check from a keyboard one.
    ''' </summary>
    Private Sub GridControl1_ValidateCell(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer, ByRef Cancel As Boolean, ByVal bIsMouseClick As Boolean)

    End Sub

    Private Sub GridControl1_ValidateCellOnLostFocus(ByRef rowIndex As Integer, ByRef colIndex As Integer, ByVal value As String, ByVal ID As Integer)

    End Sub

    Private Sub GridControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)


    End Sub

    Private Sub GridControl1_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)

    End Sub

    ''' <summary>
    ''' This is the only handler here with a Handles clause, so the compiler wires it to grdGT; the
    ''' other handlers run only if attached with AddHandler.
    ''' </summary>
    Private Sub GrdGt_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles grdGT.LeftColChanged

    End Sub

    Private Sub GridControl1_Resize(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Obsolete, so compiled calls raise a compiler warning.
    ''' </summary>
    <Obsolete()> _
    Private Function GetLedgerName() As String
    End Function
#End Region

End Class
