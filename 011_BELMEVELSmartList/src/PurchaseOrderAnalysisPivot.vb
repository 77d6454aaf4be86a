' Supplies a pivot-grid report of purchase-order rows. GetData reads every column of
' vw_BELMEVEL_POAnalysis plus a generated row number. LayoutData binds the result and arranges it
' as a four-level row hierarchy, with billed quantity as the only measure. GetViewsList offers a
' single view name, and no code branches on it.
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
''' Purchase-order rows from vw_BELMEVEL_POAnalysis with no date filter; view is ignored.
''' </summary>
<ReportAddIn("Purchase Order Analysis", "", "SmartList", "Pivot", "1207547F-DBFE-4e90-8A25-CE8BDAED3A87", "1", "Valnerex")> _
Public Class PurchaseOrderAnalysisPivot
    Inherits BasePivotReport
    Implements BELMEVEL.Reports.IPivotReport

    Public Function GetData(ByVal view As String) As DataTable Implements BELMEVEL.Reports.IPivotReport.GetData
        Dim strSQL As String

        ' ROW_NUMBER numbers the rows 1, 2, 3 ... in Ledger_Name order and adds the number as RNO
        ' ahead of the view's columns. Every row gets a distinct value even when all its other
        ' columns repeat. Rows that share a ledger are numbered in no fixed order.
        strSQL = "Select  ROW_NUMBER() OVER(ORDER BY Ledger_Name  ) AS RNO,*" _
               & " From vw_BELMEVEL_POAnalysis"

        Dim providerString As String
        providerString = Utility.GetConnectionString()

        Dim dbManager As DBManager = New DBManager(DataProvider.SqlClient, providerString)

        dbManager.Open()
        Dim dsReport As DataSet

        Try

            dsReport = SqlHelper.ExecuteDataset(providerString, CommandType.Text, strSQL)

            Return dsReport.Tables(0)
        Catch ex As Exception
            Throw
        Finally
            dbManager.Dispose()
        End Try

    End Function

    Public Sub LayoutData(ByVal control As Object, ByVal view As String) Implements BELMEVEL.Reports.IPivotReport.LayoutData
        Dim gridControl As DevExpress.XtraPivotGrid.PivotGridControl

        gridControl = DirectCast(control, DevExpress.XtraPivotGrid.PivotGridControl)
        gridControl.DataSource = GetData(view)

        ' Row nesting follows AreaIndex, not statement order: Ledger_Name is 0, Date 1, Voucher_No
        ' 2 and Stock_Item_Name 3. Each ledger therefore holds its dates, each date its vouchers
        ' and each voucher its items.
        gridControl.Fields("Voucher_No").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        gridControl.Fields("Voucher_No").AreaIndex = 2
        gridControl.Fields("Date").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        gridControl.Fields("Date").AreaIndex = 1
        gridControl.Fields("Ledger_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        gridControl.Fields("Ledger_Name").AreaIndex = 0
        gridControl.Fields("Stock_Item_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        gridControl.Fields("Stock_Item_Name").AreaIndex = 3
        gridControl.Fields("Quantity_Billed").Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        gridControl.Fields("Quantity_Billed").AreaIndex = 0

        Dim totalFields As DevExpress.XtraPivotGrid.PivotGridField

        ' Collapsing the outermost field leaves one line per ledger, with its quantity total,
        ' until the user expands it.
        totalFields = gridControl.Fields("Ledger_Name")
        If totalFields IsNot Nothing Then totalFields.CollapseAll()
    End Sub

    Public Function GetViewsList() As System.Collections.IList Implements BELMEVEL.Reports.IPivotReport.GetViewsList
        Dim views As New ArrayList
        views.Add("View")

        Return views
    End Function


End Class
