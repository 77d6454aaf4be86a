' Supplies a pivot-grid report of billed quantities per item, group and customer ledger across
' dates, for the inherited sales voucher type. GetData builds a parameterised query with optional
' date bounds taken from the inherited fields and returns the first result table. LayoutData binds
' that table, places three row fields, puts dates in the columns and quantity in the data area,
' and collapses the item level. dbManager is disposed inside the Try when the query succeeds and
' inside the Catch when it fails.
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

<ReportAddIn("Sales by Product And User", "", "SmartList", "Pivot", "fe3f265b-c59c-4f69-906a-1d433f21e059", "1", "Valnerex")> _
Public Class SalesByProductAndUser
    Inherits BasePivotReport
    Implements BELMEVEL.Reports.IPivotReport

#Region "Get Data"

    Public Function GetData(ByVal view As String) As DataTable Implements BELMEVEL.Reports.IPivotReport.GetData
        Dim strSQL As String

        Dim ParamList As New List(Of QueryParameter)
        Dim param1 As QueryParameter
        Dim param As QueryParameter

        ' Amount and Rate are loaded but not placed by LayoutData. Ledger_Name is used as the
        ' third row field.
        strSQL = "Select Date,Stock_Item_Name,Stock_Group_Name,Quantity_Billed,Amount,Rate,Ledger_Name" _
               & " From vw_BELMEVEL_SalesReportDatewise Where Voucher_Type_Name=@VoucherType"

        param = New QueryParameter("@VoucherType", DbType.String, mySalesVoucherType)
        ParamList.Add(param)

        ' Example: with both bounds set, the query becomes "... Where
        ' Voucher_Type_Name=@VoucherType AND Date >= @FromDate AND Date <= @ToDate". With neither
        ' set, it covers every date for the voucher type.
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
            ' Disposal happens right after the query and before the table is returned, so the
            ' connection is released on the success path without a Finally block.
            dbManager.Dispose()

            Return dsReport.Tables(0)
        Catch ex As Exception
            ' Any exception releases the connection and is passed on to the caller.
            dbManager.Dispose()
            Throw
        End Try


    End Function

#End Region

#Region "Layout"

    Public Sub LayoutData(ByVal control As Object, ByVal view As String) Implements Reports.IPivotReport.LayoutData
        Dim PivotGridControl As DevExpress.XtraPivotGrid.PivotGridControl
        PivotGridControl = DirectCast(control, DevExpress.XtraPivotGrid.PivotGridControl)

        PivotGridControl.DataSource = Me.GetData(view)

        ' No AreaIndex is set, so the order of the three row fields is left to the grid.
        PivotGridControl.Fields("Date").Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        PivotGridControl.Fields("Stock_Item_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        PivotGridControl.Fields("Stock_Group_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        PivotGridControl.Fields("Ledger_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        PivotGridControl.Fields("Quantity_Billed").Area = DevExpress.XtraPivotGrid.PivotArea.DataArea

        Dim totalFields As DevExpress.XtraPivotGrid.PivotGridField
        ' Collapsing Stock_Item_Name hides whatever is nested under each item value until the user
        ' expands it.
        totalFields = PivotGridControl.Fields("Stock_Item_Name")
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
