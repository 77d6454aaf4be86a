' Supplies a pivot-grid report of sales orders. GetData reads selected order columns from
' vw_BELMEVEL_SalesOrder, bounded by the inherited date fields when they are set. LayoutData binds
' the result as a four-level row hierarchy with Quantity as the only measure. GetViewsList offers
' one view, and LayoutData passes GetData the fixed name "View", which GetData does not read.
Imports BELMEVEL.Reports
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Imports Common
Imports TPPINFO
Imports DBManager
Imports TPPIAPI.APIControls
Imports DRADEREL
Imports DevExpress.XtraBars
Imports SqlHelper

''' <summary>
''' Ordered quantities per customer, date, order and item from vw_BELMEVEL_SalesOrder, optionally
''' bounded by date.
''' </summary>
<ReportAddIn("Sales Order", "", "SmartList", "Pivot", "069d98cc-11ac-4270-81ba-4a8aed9de87b", "1", "Valnerex")> _
Public Class SalesOrder
    Inherits BasePivotReport
    Implements BELMEVEL.Reports.IPivotReport

#Region "Get Data"

    Public Function GetData(ByVal view As String) As Data.DataTable Implements Reports.IPivotReport.GetData

        Dim strSQL As String

        Dim ParamList As New List(Of QueryParameter)
        Dim param1 As QueryParameter
        Dim param As QueryParameter

        ' Where 1=1 is always true and gives the optional clauses a WHERE to attach to with AND,
        ' so the text is valid with zero, one or two bounds. Example: with no dates set, the query
        ' is just "... From vw_BELMEVEL_SalesOrder Where 1=1" and returns every row.
        strSQL = "Select Date,Order_No,Ledger_Name,Stock_Item_Name,Rate, Quantity,OtherAmount,Amount" _
               & " From vw_BELMEVEL_SalesOrder Where 1=1"


        ' _FromDate only decides whether the lower bound applies; the value compared is StartDate.
        If _FromDate <> "" Then
            param = New QueryParameter("@FromDate", DbType.DateTime, StartDate)
            ParamList.Add(param)
            strSQL = strSQL & " AND Date >= @FromDate"
        End If

        If _ToDate <> "" Then
            param = New QueryParameter("@ToDate", DbType.DateTime, EndDate)
            ParamList.Add(param)
            strSQL = strSQL & " AND Date <= @ToDate"
        End If

        Dim providerString As String
        providerString = Utility.GetConnectionString()

        Dim dbManager As DBManager = New DBManager(DataProvider.SqlClient, providerString)

        param1 = New QueryParameter("@Param1", DbType.String, "1")
        ParamList.Add(param1)

        dbManager.Open()
        Dim dsReport As DataSet

        Try

            ' Only the first table of the returned DataSet is used.
            dsReport = SqlHelper.ExecuteDataset(providerString, CommandType.Text, strSQL, ParamList.ToArray)

            Return dsReport.Tables(0)
        Catch ex As Exception
            ' Any exception is passed on to the caller.
            Throw
        Finally
            dbManager.Dispose()
        End Try

    End Function

#End Region

#Region "Layout"

    Public Sub LayoutData(ByVal control As Object, ByVal view As String) Implements Reports.IPivotReport.LayoutData
        Dim pivotGridControl As DevExpress.XtraPivotGrid.PivotGridControl
        pivotGridControl = DirectCast(control, DevExpress.XtraPivotGrid.PivotGridControl)

        ' The incoming view is not passed on, and the constant argument has no effect on the
        ' query.
        pivotGridControl.DataSource = Me.GetData("View")

        ' Row nesting follows AreaIndex: Ledger_Name is 0, Date 1, Order_No 2 and Stock_Item_Name
        ' 3. Each customer therefore lists its dates, each date its orders and each order its
        ' items.
        pivotGridControl.Fields("Order_No").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        pivotGridControl.Fields("Order_No").AreaIndex = 2
        pivotGridControl.Fields("Date").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        pivotGridControl.Fields("Date").AreaIndex = 1

        pivotGridControl.Fields("Ledger_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        pivotGridControl.Fields("Ledger_Name").AreaIndex = 0

        pivotGridControl.Fields("Stock_Item_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        pivotGridControl.Fields("Stock_Item_Name").AreaIndex = 3
        ' Rate, OtherAmount and Amount are loaded, but no area is assigned to them here.
        pivotGridControl.Fields("Quantity").Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        pivotGridControl.Fields("Quantity").AreaIndex = 0

        Dim totalFields As DevExpress.XtraPivotGrid.PivotGridField

        ' Collapsing the customer level shows one total line per ledger until the user expands it.
        totalFields = pivotGridControl.Fields("Ledger_Name")
        If totalFields IsNot Nothing Then totalFields.CollapseAll()
    End Sub
#End Region

#Region "View list"
    Public Function GetViewsList() As System.Collections.IList Implements BELMEVEL.Reports.IPivotReport.GetViewsList
        Dim list As New ArrayList
        list.Add("View")
        Return list

    End Function

#End Region

End Class
