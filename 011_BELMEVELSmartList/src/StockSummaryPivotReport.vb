' Supplies a pivot-grid report of stock movements, split by voucher type and date. GetData reads
' fixed columns of vw_BELMEVEL_StockSummaryPivot and returns the first result table. On any
' failure, GetData shows a message box and returns Nothing. LayoutData binds that result and stops
' at once if it is Nothing; otherwise it arranges three row fields, two column fields and one
' measure before collapsing three levels.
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
''' Quantities from vw_BELMEVEL_StockSummaryPivot by item, group and ledger down the rows, and by
''' voucher type then date across; no date filter.
''' </summary>
<ReportAddIn("Stock Summary - Pivot", "", "SmartList", "Reports", "8ccf8211-b405-461a-bbf8-5183d0be21d5", "1", "Valnerex")> _
Public Class StockSummaryPivotReport
    Inherits BasePivotReport
    Implements BELMEVEL.Reports.IPivotReport

#Region "Get Data"

    Public Function GetData(ByVal view As String) As System.Data.DataTable Implements BELMEVEL.Reports.IPivotReport.GetData
        Dim strSQL As String
        Dim ParamList As New List(Of QueryParameter)
        Dim param1 As QueryParameter
        Dim param As QueryParameter


        ' Form_No, Amount, Bill_No and Rate are loaded, but LayoutData assigns them no area. The
        ' query has no WHERE clause, so the inherited date fields do not apply.
        strSQL = "Select Stock_Item_Name,Stock_Group_Name,Voucher_Type,Date,Quantity_Billed,Form_No,Amount,Bill_No,Ledger_Name,Rate From vw_BELMEVEL_StockSummaryPivot"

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
            ' Any exception is shown to the user and returns Nothing.
            XtraMessageBox.Show(ex.Message, "Stock Summary - Pivot", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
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
        gridControl.DataSource = GetData(view)
        ' GetData returns Nothing after a failure it has already reported. Stopping here skips the
        ' field lookups on a grid that has no data.
        If gridControl.DataSource Is Nothing Then Exit Sub

        ' Row order by AreaIndex is Stock_Item_Name 0, Stock_Group_Name 1 and Ledger_Name 2, so
        ' each item lists its groups and each group its ledgers.
        gridControl.Fields("Stock_Item_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        gridControl.Fields("Stock_Item_Name").AreaIndex = 0

        gridControl.Fields("Stock_Group_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        gridControl.Fields("Stock_Group_Name").AreaIndex = 1

        gridControl.Fields("Ledger_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        gridControl.Fields("Ledger_Name").AreaIndex = 2

        ' Across the columns, Voucher_Type is 0 and Date is 1, which places each voucher type's
        ' dates under it.
        gridControl.Fields("Voucher_Type").Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        gridControl.Fields("Voucher_Type").AreaIndex = 0

        gridControl.Fields("Date").Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        gridControl.Fields("Date").AreaIndex = 1

        gridControl.Fields("Quantity_Billed").Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        gridControl.Fields("Quantity_Billed").AreaIndex = 0

        ' Collapsing Voucher_Type, Stock_Item_Name and Ledger_Name leaves item rows and
        ' voucher-type columns showing totals until the user expands them.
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
        ' This is the only view name, and neither GetData nor LayoutData branches on it.
        views.Add("By Voucher Type")

        Return views

    End Function

#End Region

End Class
