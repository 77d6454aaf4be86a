' Supplies a pivot-grid report of sales amounts per customer ledger across dates, items and
' vouchers, for the inherited sales voucher type. GetData builds a parameterised query on
' vw_BELMEVEL_SalesReportDatewise with optional date bounds and returns its first table.
' LayoutData binds that table, sets ledgers as columns and date, item and voucher as nested rows,
' uses Amount as the measure, and then collapses the ledger field. The inherited voucher-type and
' date fields must be set before LayoutData runs.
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

<ReportAddIn("Sales by Customer", "", "SmartList", "Pivot", "ae1203e7-e23a-4dd2-b26a-a1a74c81b697", "1", "Valnerex")> _
Public Class SalesByCustomerItem
    Inherits BasePivotReport
    Implements BELMEVEL.Reports.IPivotReport
#Region "Get Data"

    Public Function GetData(ByVal view As String) As DataTable Implements BELMEVEL.Reports.IPivotReport.GetData
        Dim strSQL As String

        Dim ParamList As New List(Of QueryParameter)
        Dim param As QueryParameter

        ' Quantity_Billed, Rate, Month and Year are loaded but not placed by LayoutData.
        strSQL = "Select Ledger_Name,Stock_Item_Name,Date,Quantity_Billed,Rate,Amount,Month,Year,Voucher_No" _
               & " From vw_BELMEVEL_SalesReportDatewise Where Voucher_Type_Name=@VoucherType"

        ' The voucher type is bound as @VoucherType, and the base class sets its default to
        ' "Sales".
        param = New QueryParameter("@VoucherType", DbType.String, mySalesVoucherType)
        ParamList.Add(param)

        ' Each bound is added only when its string field is non-empty, and its value comes from
        ' StartDate or EndDate. Example: with _ToDate empty, the query has only the lower bound
        ' "AND Date >= @FromDate".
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

        dbManager.Open()
        Dim dsReport As DataSet

        Try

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

    Public Sub LayoutData(ByVal control As Object, ByVal view As String) Implements BELMEVEL.Reports.IPivotReport.LayoutData
        Dim PivotGridControl As DevExpress.XtraPivotGrid.PivotGridControl
        PivotGridControl = DirectCast(control, DevExpress.XtraPivotGrid.PivotGridControl)

        PivotGridControl.DataSource = Me.GetData(view)

        ' AreaIndex values fix the nesting down the rows: Date is 0, Stock_Item_Name 1 and
        ' Voucher_No 2, so each date lists its items and each item its vouchers. Ledger_Name is
        ' the only column field.
        PivotGridControl.Fields("Ledger_Name").Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        PivotGridControl.Fields("Ledger_Name").AreaIndex = 0
        PivotGridControl.Fields("Date").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        PivotGridControl.Fields("Date").AreaIndex = 0
        PivotGridControl.Fields("Stock_Item_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        PivotGridControl.Fields("Stock_Item_Name").AreaIndex = 1
        PivotGridControl.Fields("Voucher_No").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        PivotGridControl.Fields("Voucher_No").AreaIndex = 2
        PivotGridControl.Fields("Amount").Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        PivotGridControl.Fields("Amount").AreaIndex = 0

        Dim ledgerNameField As DevExpress.XtraPivotGrid.PivotGridField
        ledgerNameField = PivotGridControl.Fields("Ledger_Name")
        If ledgerNameField IsNot Nothing Then ledgerNameField.CollapseAll()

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
