' Supplies a pivot-grid report of billed quantities by stock group and item across dates, for the
' inherited sales voucher type and optional date range. GetData builds a parameterised query on
' vw_BELMEVEL_SalesReportDatewise and returns its first table. LayoutData binds that table, puts
' group and item in the rows, date in the columns and quantity as the measure, then collapses the
' groups. Amount, Rate, Month and Year are loaded, but no area is assigned to them here.
Imports System.ComponentModel
Imports BELMEVEL.Reports
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Imports Common
Imports TPPINFO
Imports DBManager
Imports BELMEVEL
Imports BELMEVEL.SmartCharts
Imports BELMEVEL.TransactionReports
Imports DevExpress.XtraVerticalGrid
Imports SqlHelper

<ReportAddIn("Sales by Category", "", "SmartList", "Pivot", "fdc85dc4-467e-47ef-95bc-82a7af76e672", "1", "Valnerex")> _
Public Class SalesByProduct
    Inherits BasePivotReport
    Implements BELMEVEL.Reports.IPivotReport

#Region "Get Data"

    Public Function GetData(ByVal view As String) As DataTable Implements BELMEVEL.Reports.IPivotReport.GetData
        Dim strSQL As String


        Dim ParamList As New List(Of QueryParameter)
        Dim param1 As QueryParameter
        Dim param As QueryParameter

        ' The WHERE already holds one condition, so each date clause below can begin with AND.
        strSQL = "Select Stock_Item_Name,Stock_Group_Name,Date,Quantity_Billed,Amount,Rate,Month,Year " _
               & " From vw_BELMEVEL_SalesReportDatewise Where Voucher_Type_Name=@VoucherType"

        param = New QueryParameter("@VoucherType", DbType.String, mySalesVoucherType)
        ParamList.Add(param)

        ' Example: with only _ToDate set, the query ends "Voucher_Type_Name=@VoucherType AND Date
        ' <= @ToDate", and the list carries the voucher-type and end-date parameters. The lower
        ' side stays open.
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

            dsReport = SqlHelper.ExecuteDataset(providerString, CommandType.Text, strSQL, ParamList.ToArray)

            Return dsReport.Tables(0)
        Catch ex As Exception
            ' Failures are passed on to the caller with the original exception.
            Throw
        Finally
            dbManager.Dispose()
        End Try


    End Function

#End Region

#Region "Layout"

    Public Sub LayoutData(ByVal control As Object, ByVal view As String) Implements Reports.IPivotReport.LayoutData
        Dim PivotGridControl As DevExpress.XtraPivotGrid.PivotGridControl
        PivotGridControl = DirectCast(control, DevExpress.XtraPivotGrid.PivotGridControl)

        ' The view is passed on, but GetData does not use it.
        PivotGridControl.DataSource = Me.GetData(view)


        ' No AreaIndex is set, so the relative order of the two row fields is left to the grid.
        PivotGridControl.Fields("Stock_Item_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        PivotGridControl.Fields("Date").Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        PivotGridControl.Fields("Stock_Group_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        PivotGridControl.Fields("Quantity_Billed").Area = DevExpress.XtraPivotGrid.PivotArea.DataArea


        Dim totalFields As DevExpress.XtraPivotGrid.PivotGridField
        ' Collapsing Stock_Group_Name shows one row per group, with its quantity totals, until the
        ' user expands it.
        totalFields = PivotGridControl.Fields("Stock_Group_Name")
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
