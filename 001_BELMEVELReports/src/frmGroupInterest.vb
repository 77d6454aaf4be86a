' Builds a Group Interest report with one grid row per interest-bearing ledger under a chosen
' group and its sub-groups. Each row shows the ledger's closing balance and its interest for the
' period, and a second grid holds the grand total. SetParam stores the options, defaulting to
' Sundry Debtors from 1 January of the current year to today. UpdateReport, called directly or
' through RefreshReport, runs ShowGrid and then sets the window title. ShowGrid gets the group IDs
' from GetGroupIDs, asks frmLedgerInterest.GetInterestRanges for each ledger's ranges, and adds
' into form-level totals that PutGrandTotal writes out. GetGrids returns both grids, main grid
' first.
Option Explicit On 

Imports BELMEVEL.Extension
Imports GridExtensions
Imports BELMEVEL.Reports.Data
Imports Syncfusion.Windows.Forms.Grid
Imports DataReports.DataEntry

<Serializable(), BELMEVEL.ColorSchemeAttribute(ENUM_COLORSCHEME.Reports)> Partial Public Class frmGroupInterest
       Inherits BaseReports
       Implements IReportForm, IWindowID

       ''' <summary>
       ''' Assigned only in SetParam, and read by ShowGrid and GetGroupIDs for the group and the
       ''' dates, so SetParam has to run before UpdateReport or those reads hit Nothing.
       ''' </summary>
       Public DisplayOptions As ParamGroupInterest

       Dim rsData As ADODB.Recordset
       Dim rsParent As ADODB.Recordset
       Dim rsForex As ADODB.Recordset
       Dim rsInterestDetail As ADODB.Recordset
       Dim rsVoucherDetail As ADODB.Recordset
       Dim rsOpeningAmount As ADODB.Recordset
       Dim rsAmountDetails As ADODB.Recordset
       Dim iStartCol As Integer 'iStartCol stores the start of date column 
       Dim dStartrow As Integer 'dStartrow stores the start of date column 
       Dim iTotalCol As Integer 'iTotalCol stores the total number of date column 
       Dim iArLevel() As Integer '------- stores which lavel you are at
       Dim dicExpand As System.Collections.Hashtable '- store group id against expand level
       Dim dicGrpAmount As System.Collections.Hashtable '- store group amount against groupid
       Dim dicGrpInterest As System.Collections.Hashtable
       Dim dicLedgerInterest As System.Collections.Hashtable
       ''' <summary>
       ''' ShowGrid zeroes cClosingTotal and cInterestTotal and adds each ledger into them, and
       ''' PutGrandTotal reads them afterwards, so the grand total is right only once the ledger
       ''' loop has finished.
       ''' </summary>
       Dim cClosingTotal, cInterestTotal, cSalesBillsPending, cPurchaseBillsPending, cOpeningStock, cClosingStock As Decimal
       Dim lNav As Integer
       Dim colNav, colNavGT, colNavForward, colNavGTForward, colCustomization As System.Collections.Specialized.StringCollection
       Dim AllLedgers As Boolean
       Dim IdLedgers As String

       Private Sub Customize()
       End Sub

       Public Sub New()
           MyBase.New()
           InitializeComponent()
       End Sub

       ''' <summary>
       ''' The ledgers under the options' group (and its sub-groups) whose interest calculation is
       ''' on: each one's balance at the end of the period and its interest over the period (as the
       ''' ledger interest report works it); the totals below.
       ''' </summary>
       Private Sub ShowGrid()
           ' Clearing the rows first stops a refresh from appending to the previous run's rows,
           ' while row 0 keeps the column headers set below.
           grd.RowCount = 0
           grd.ColCount = 3
           grd(0, 1).Text = "Particulars"
           grd(0, 2).Text = "Closing Balance"
           grd(0, 3).Text = "Interest"
           grd.ColWidth(1) = 200
           cClosingTotal = 0
           cInterestTotal = 0
           ' A ledger is listed only if IsInterestOn is 1 and its direct parent is one of the IDs
           ' from GetGroupIDs, ordered by name. If no ledger qualifies, the grid stays empty and
           ' both totals stay 0.
           For Each r As DataRow In New DBMisc().GetDataTableSQL("SELECT ID, Name FROM LEDGER WHERE IsInterestOn = 1 AND ParentID IN (" & GetGroupIDs() & ") ORDER BY Name").Rows
               Dim ranges As List(Of Object()) = frmLedgerInterest.GetInterestRanges(CInt(r("ID")), DisplayOptions.StartDate, DisplayOptions.EndDate)
               ' The closing balance is the fourth element of the last range returned. With no
               ' ranges the ledger shows 0 instead of failing on Last().
               Dim closing As Decimal = If(ranges.Count = 0, 0D, CDec(ranges.Last()(3)))
               ' Interest adds up the sixth element of every range, and Sum over an empty list
               ' gives 0.
               Dim interest As Decimal = ranges.Sum(Function(x) CDec(x(5)))
               ' Growing RowCount by one and then using it as the row index puts the nth ledger on
               ' row n, directly under the header row.
               grd.RowCount += 1
               grd(grd.RowCount, 1).Text = r("Name").ToString()
               grd.Float(grd.RowCount, 2) = closing
               grd.Float(grd.RowCount, 3) = interest
               cClosingTotal += closing
               cInterestTotal += interest
           Next
           ' Called after the loop because it reads the totals the loop has just built.
           PutGrandTotal()
       End Sub

       Private Sub MakeAutoColumn()

       End Sub

       Private Sub PutColorLine()

       End Sub

       Private Sub ChangeView(ByRef nrow As Integer)

       End Sub

       Private Sub ExpandGroup(ByVal nrow As Integer)

       End Sub

       Private Sub FillGroups(ByRef datarow As Integer, ByVal iLevel As Integer, _
                   ByVal sGroupNameStyle As GridExtensions.Formatting, _
                   ByVal sAmountStyle As GridExtensions.Formatting, _
                   ByVal iGroupID As Integer, ByVal sGroupName As String)
       End Sub

       Private Sub PutGroupsLedgers(ByVal iGroupID As Integer, ByRef datarow As Integer, ByVal iLevel As Integer, _
          ByVal eGroupNameStyle As GridExtensions.Formatting, _
          ByVal eAmountStyle As GridExtensions.Formatting)
       End Sub

       Private Function FillLedgers(ByRef datarow As Integer, ByVal iLevel As Integer, ByVal iGroupID As Integer) As Integer

       End Function

       Private Sub DrawAmountBorder(ByVal dParentrow As Integer)

       End Sub

       Private Sub PutGrandTotal()
           ' The totals go into row 0 of grdGT in the same three columns as grd, so the amounts
           ' line up under Closing Balance and Interest.
           grdGT.ColCount = 3
           grdGT.RowCount = 1
           grdGT(0, 1).Text = "Grand Total"
           grdGT.Float(0, 2) = cClosingTotal
           grdGT.Float(0, 3) = cInterestTotal
       End Sub

       Private Function RoundOff(ByVal dNumber As Decimal, ByVal iRoundType As Integer, ByVal dLimit As Double) As Decimal

       End Function

       Private Function ConvertDate(ByVal dateToConvert As Date) As Date

       End Function

       Public Sub GoForward()

       End Sub


       Public Sub GoBack()

       End Sub


       ''' <summary>The options' group and the groups under it, as a list of IDs.</summary>
       Private Function GetGroupIDs() As String
           Dim groups As DataTable = New DBMisc().GetDataTableSQL("SELECT GroupID, ParentID FROM [Group]")
           ' The list starts with the chosen group itself, so that group's own ledgers are
           ' included as well as those of its descendants.
           Dim ids As New List(Of Integer) From {DisplayOptions.ParentGroupID}
           ' Each pass adds the children of the groups already in the list, which goes one level
           ' deeper per pass. For example, with parent 5, group 7 under 5 and group 9 under 7, the
           ' first pass adds 7 and the second adds 9. Rows.Count + 1 passes therefore cover a
           ' chain as deep as the whole table.
           For i As Integer = 0 To groups.Rows.Count
               ' ToArray finishes the query before AddRange changes ids, so a pass only sees
               ' groups that were present when it began. The Not Contains test keeps an ID that is
               ' already listed from being added again on later passes.
               ids.AddRange(groups.Select().Where(Function(g) ids.Contains(CInt(g("ParentID"))) AndAlso Not ids.Contains(CInt(g("GroupID")))).Select(Function(g) CInt(g("GroupID"))).ToArray())
           Next
           ' The IDs are joined with commas so they can go straight into the IN clause in
           ' ShowGrid, giving for example "5,7,9".
           Return String.Join(",", ids)
       End Function

       Private Function GetGroupName() As String

       End Function

       Private Sub WriteCustomizationSettings()

       End Sub

       Public Sub ReadCustomizationSettings(ByVal sFileCount As Integer)

       End Sub

       Private Sub GetGroupsAndAmount()
       End Sub

       Private Sub GetAllData()

       End Sub

       Private Function GetLedgerInterest(ByVal iLedgerID As Integer) As Decimal

       End Function

       Private Function CalInterestBillwise(ByVal iLedgerID As Integer) As Decimal

       End Function

       Private Function CalInterest(ByVal iLedgerID As Integer) As Decimal

       End Function


       Private Enum EInterest
           Equal_Days_Month = 0
           Equal_Days_Year = 1
           Calendar_Month = 2
           Calendar_Year = 3
       End Enum

       Private Enum EDateType
           Effective_Date = 0
           Applicability_Date = 1
           Specified_Date = 2
           Bill_Date = 3
       End Enum

       Private Sub frmGroupPaymentPerformance_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

       End Sub

       Private Sub frmGroupPaymentPerformance_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

       End Sub

       Private Sub frmGroupPaymentPerformance_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

       End Sub

       'private sub grd_CellDoubleClick() method is called when mouse double click on the grid.
       Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellDoubleClick

       End Sub

       'private sub grd_KeyDown() method is called when keydown operation done on grid.
       Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown

       End Sub

       Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)

       End Sub

       'private sub grd_CellClick() method is called when mouse click on the grid
       Private Sub grd_CellClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs) Handles grd.CellClick

       End Sub
       Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles grdGT.LeftColIndexChanged

       End Sub

       Private Sub frmGroupInterest_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

       End Sub
#Region "Customizable Interface Implemetation"
       Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
           ' A refresh rebuilds everything from the current DisplayOptions by running the same
           ' path as UpdateReport.
           UpdateReport()
       End Sub

       Private Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize
           ' DisplayOptions is passed along so the base customization dialog edits the same
           ' options object that the report reads.
           ShowCustomize_Base(eTab, iUserTabIndex, DisplayOptions, selectControl)
       End Sub
#End Region
#Region "Window ID Interface Implementation"
       Public Function GetWindowID() As String Implements IWindowID.GetWindowID
       End Function
#End Region
#Region "ReportFormInterface Implementation"
       Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
           ' With no file given, the report falls back to Sundry Debtors from 1 January of the
           ' current year through today, passed through the other overload.
           SetParam(New ParamGroupInterest With {.ParentGroupID = Group.ePositonIndex.SundryDebtors, .StartDate = New Date(Today.Year, 1, 1), .EndDate = Today})
       End Sub
       Public Overloads Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
           ' CType throws InvalidCastException if Options is not a ParamGroupInterest. Both the
           ' typed field and the base Options property end up holding the same object.
           DisplayOptions = CType(Options, ParamGroupInterest)
           MyBase.Options = Options
       End Sub
       Public Sub ResizeToFit() Implements IReportForm.ResizeToFit
       End Sub
       Public Sub UpdateReport() Implements IReportForm.UpdateReport
           ' ShowGrid runs before the title is set, so both grids are filled by the time the
           ' window shows the report's name.
           ShowGrid()
           Text = GetReportTitle()
       End Sub
       Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
           Return "Group Interest"
       End Function

       Public Function GetDateRange() As String Implements IReportForm.GetDateRange
           Return MyBase.GetDateRange()
       End Function

       Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder
       End Function

       Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
           ' Main grid first and grand-total grid second. Callers that handle the grids as a pair
           ' rely on this order.
           Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd, grdGT}
       End Function

#End Region

End Class
