' Supplies a pivot-grid report of sales rates. GetData selects all columns for the inherited sales
' voucher type, adds optional date bounds and returns the first result table. LayoutData binds
' that table with customers and items down the rows, dates across and Rate as the measure, then
' collapses the customer level. The inherited fields mySalesVoucherType, _FromDate/_ToDate and
' StartDate/EndDate must be set before LayoutData is called, or they do not affect the query.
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

''' <summary>
''' Rates per customer and item across dates, from every column of vw_BELMEVEL_SalesReportDatewise
''' for the sales voucher type.
''' </summary>
<ReportAddIn("Customer Price Analysis", "", "SmartList", "Pivot", "1CA789AF-7425-457c-9533-4184EAD34FB8", "1", "Valnerex")> _
Public Class SalesByCustomerItemDiscount
    Inherits BasePivotReport
    Implements BELMEVEL.Reports.IPivotReport


#Region "GetData"

    Public Function GetData(ByVal view As String) As DataTable Implements BELMEVEL.Reports.IPivotReport.GetData
        Dim strSQL As String

        Dim ParamList As New List(Of QueryParameter)
        Dim param1 As QueryParameter
        Dim param As QueryParameter

        ' The voucher type is passed as a parameter rather than written into the text, so its
        ' value needs no quoting. The base class sets its default to "Sales".
        strSQL = "Select * from vw_BELMEVEL_SalesReportDatewise Where Voucher_Type_Name=@VoucherType"

        param = New QueryParameter("@VoucherType", DbType.String, mySalesVoucherType)
        ParamList.Add(param)

        ' The empty check on _FromDate decides whether the clause is added, while the bound itself
        ' comes from StartDate; _ToDate and EndDate work the same way. Example: with both set, the
        ' query ends "Where Voucher_Type_Name=@VoucherType AND Date >= @FromDate AND Date <=
        ' @ToDate" and passes the type and both dates as parameters.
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

        ' The incoming view is not forwarded, and GetData does not read its argument anyway.
        PivotGridControl.DataSource = Me.GetData("View")

        ' No AreaIndex is set here, so the order of the two row fields is left to the grid.
        PivotGridControl.Fields("Ledger_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        PivotGridControl.Fields("Date").Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        PivotGridControl.Fields("Stock_Item_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        PivotGridControl.Fields("Rate").Area = DevExpress.XtraPivotGrid.PivotArea.DataArea

        Dim totalFields As DevExpress.XtraPivotGrid.PivotGridField
        ' Collapsing Ledger_Name shows one row per customer until the user expands it.
        totalFields = PivotGridControl.Fields("Ledger_Name")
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
