Imports Syncfusion.Windows.Forms.Grid
Imports System.Drawing.Printing

Imports BELMEVEL.Reports.Data
Imports ADODB
Imports BELMEVEL.TPPINTEREST

<Serializable()> _
<BELMEVEL.ColorScheme(BELMEVEL.ENUM_COLORSCHEME.LedgerReports)> _
Public Class frmLedgerInterest
    Inherits BaseReports
    Implements IReportForm, IWindowID
    ''' <summary>
    ''' Options for this screen. ParamLedgerInterest.Reset puts LedgerID back to 0 and both override
    ''' flags back to False.
    ''' </summary>
    Public DisplayOptions As ParamLedgerInterest

#Region "Enumeration"

    ''' <summary>
    ''' Column indexes start at 3, so the members after it take 4 to 9: Balance is 4, Date_to is 6
    ''' and Interest is 9. Inserting a member shifts every later index by one.
    ''' </summary>
    Private Enum ECOL
        Date_Range = 3
        Balance
        Date_from
        Date_to
        Total_Days
        Rate
        Interest
    End Enum

    ''' <summary>
    ''' Members take 0 to 3 in the order listed, so Equal_Days_Month is 0 and Calendar_Year is 3.
    ''' Reordering them changes each value.
    ''' </summary>
    Private Enum EInterest
        Equal_Days_Month
        Equal_Days_Year
        Calendar_Month
        Calendar_Year
    End Enum

#End Region


#Region " Data Structure "

    Dim rsInterest As Recordset
    ''' <summary>
    ''' All three are Integer, dStartrow included.
    ''' </summary>
    Dim iStartCol, dStartrow, iTotalCol As Integer
    ''' <summary>
    ''' Decimal keeps the running interest total exact in base ten, so adding many amounts does not
    ''' gather binary rounding.
    ''' </summary>
    Dim cTotalInterest As Decimal
#End Region

#Region " Default Initialization "

    Private Sub Customize()

    End Sub

#End Region

#Region " User Defined Function "

    Private Sub ShowGrid()

    End Sub


    Private Sub MakeColumn()
    End Sub

    Private Sub PutColorLine()

    End Sub

    Private Sub FillRows()

    End Sub


#End Region
    Public Function GetLedgerName() As String
    End Function

#Region " Form Events "

   
    ''' <summary>
    ''' There is no Handles clause, so this runs only if it is attached with AddHandler. The same
    ''' holds for the Load and CellDoubleClick handlers.
    ''' </summary>
    Private Sub frmLedgerInterest_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


    End Sub


    Private Sub frmLedgerInterest_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
#End Region

#Region " Grid Specific "
    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)


    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
    End Sub

    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)

    End Sub
    ''' <summary>
    ''' Raised when the first visible column of grdGT changes, as on a horizontal scroll.
    ''' </summary>
    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles grdGT.LeftColChanged

    End Sub

#End Region

    Private Sub IReportForm_Preview()

    End Sub

    Public Overloads Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
    End Sub

    Public Sub CallReceivableForInterest()
    End Sub

    Public Function TestForBillwiseOn(ByVal LedgerId As Integer) As Boolean
    End Function

#Region " ICustomizable "

    Private Overloads Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements BELMEVEL.ICustomizable.ShowCustomize
    End Sub
#End Region

#Region " IWindowID "

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
    End Function

#End Region

#Region " IReportForm "

    Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        Me.SetupReportParam("", "") 'Load from XMLFile
    End Sub

    Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
    End Sub

    Public Overloads Sub ResizeToFit() Implements IReportForm.ResizeToFit

    End Sub

    Public Overloads Sub UpdateReport() Implements IReportForm.UpdateReport
    End Sub

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
    End Function

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder

    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids

    End Function

    Protected Overloads Overrides Function GetXML() As String
    End Function


#End Region

End Class
