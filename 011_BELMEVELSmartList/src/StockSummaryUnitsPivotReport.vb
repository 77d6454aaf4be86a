' Supplies a pivot-grid report of stock movements computed directly from the voucher tables rather
' than from a view. GetData aggregates billed quantity and amount per item, group, voucher type,
' date, voucher, bill and ledger for vouchers that are not cancelled, and derives a rate from the
' totals. LayoutData binds the result and uses the same field arrangement and collapsed levels as
' the stock summary pivot. Failures in GetData reach the caller rather than being shown as a
' message.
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

<ReportAddIn("Stock Summary Unit - Pivot", "", "SmartList", "Reports", "9441ca32-6472-469d-9e6c-b4ffef4a4520", "1", "Valnerex")> _
Public Class StockSummaryUnitsPivotReport
    Inherits BasePivotReport
    Implements BELMEVEL.Reports.IPivotReport


#Region "Get Data"

    Public Function GetData(ByVal view As String) As System.Data.DataTable Implements BELMEVEL.Reports.IPivotReport.GetData
        Dim strSQL As String

        Dim ParamList As New List(Of QueryParameter)
        Dim param1 As QueryParameter
        Dim param As QueryParameter

        ' Each output row is one GROUP BY combination, so several lines for the same item on one
        ' voucher are summed into a single row, and Voucher_No is returned as Form_No. Inner joins
        ' drop any voucher line whose ledger, item or group has no match. Only Is_Cancelled = 0
        ' vouchers count, and no date bound is added. Rate is total amount over total quantity,
        ' converted to two decimals. NULLIF makes a zero quantity NULL, so the division yields
        ' NULL rather than a divide-by-zero error. Example: amounts 30 and 70 over quantities 2
        ' and 3 give 100/5 = 20.00.
        strSQL = " SELECT StockItem.Stock_Item_Name, StockGroup.Stock_Group_Name, Voucher.Voucher_Type, Voucher.Date, " _
                  & " Sum(VoucherItem.Quantity_Billed) AS Quantity_Billed, Voucher.Voucher_No AS Form_No, " _
                  & " Sum(VoucherItem.Amount) AS Amount, Voucher.Bill_No, LedgerS.Ledger_Name, Convert(decimal(18,2),Sum(VoucherItem.Amount)/NULLIF(Sum(VoucherItem.Quantity_Billed),0)) AS Rate " _
                  & " FROM ENT_Voucher AS Voucher INNER JOIN " _
                  & "  ENT_Ledger AS LedgerS ON Voucher.Ledger_GUID = LedgerS.Ledger_GUID INNER JOIN " _
                  & "  ENT_VoucherItem AS VoucherItem ON Voucher.Voucher_GUID = VoucherItem.Voucher_GUID INNER JOIN " _
                  & " ENT_StockItem AS StockItem ON VoucherItem.Stock_Item_GUID = StockItem.Stock_Item_GUID INNER JOIN " _
                  & "  ENT_StockGroup AS StockGroup ON StockItem.Stock_Group_Id = StockGroup.Stock_Group_GUID" _
                  & "  WHERE Voucher.Is_Cancelled=0 GROUP BY StockItem.Stock_Item_Name, StockGroup.Stock_Group_Name, Voucher.Voucher_Type, Voucher.Date, " _
                  & "  Voucher.Voucher_No, Voucher.Bill_No, LedgerS.Ledger_Name"


        Dim providerString As String
        providerString = Utility.GetConnectionString()

        Dim dbManager As DBManager = New DBManager(DataProvider.SqlClient, providerString)

        dbManager.Open()
        Dim dsReport As DataSet

        Try

            ' ParamList is empty here, so the query runs without parameters.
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
        Dim gridControl As DevExpress.XtraPivotGrid.PivotGridControl
        Dim collapsedField As DevExpress.XtraPivotGrid.PivotGridField
        Dim ledgerNameField As DevExpress.XtraPivotGrid.PivotGridField

        gridControl = DirectCast(control, DevExpress.XtraPivotGrid.PivotGridControl)
        ' No Nothing check is needed here, because GetData rethrows instead of returning Nothing,
        ' so an error surfaces before the layout runs.
        gridControl.DataSource = GetData(view)

        ' Row nesting by AreaIndex is Stock_Item_Name 0, Stock_Group_Name 1 and Ledger_Name 2.
        gridControl.Fields("Stock_Item_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        gridControl.Fields("Stock_Item_Name").AreaIndex = 0

        gridControl.Fields("Stock_Group_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        gridControl.Fields("Stock_Group_Name").AreaIndex = 1

        gridControl.Fields("Ledger_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        gridControl.Fields("Ledger_Name").AreaIndex = 2

        ' Voucher_Type (0) sits above Date (1) in the columns, so each voucher type spreads across
        ' its dates.
        gridControl.Fields("Voucher_Type").Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        gridControl.Fields("Voucher_Type").AreaIndex = 0

        gridControl.Fields("Date").Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        gridControl.Fields("Date").AreaIndex = 1

        gridControl.Fields("Quantity_Billed").Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        gridControl.Fields("Quantity_Billed").AreaIndex = 0

        ' Collapsing Voucher_Type, Stock_Item_Name and Ledger_Name shows top-level quantity totals
        ' until the user expands them.
        collapsedField = gridControl.Fields("Voucher_Type")
        If collapsedField IsNot Nothing Then collapsedField.CollapseAll()

        collapsedField = gridControl.Fields("Stock_Item_Name")
        If collapsedField IsNot Nothing Then collapsedField.CollapseAll()

        ledgerNameField = gridControl.Fields("Ledger_Name")
        If ledgerNameField IsNot Nothing Then ledgerNameField.CollapseAll()

    End Sub

#End Region

#Region "view list"

    Public Function GetViewsList() As System.Collections.IList Implements BELMEVEL.Reports.IPivotReport.GetViewsList
        Dim views As New ArrayList
        views.Add("By Voucher Type")

        Return views

    End Function

#End Region

End Class
