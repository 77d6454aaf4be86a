' Supplies a pivot-grid report of sales-order analysis rows. GetData reads every column of
' vw_BELMEVEL_SalesOrderAnalysis plus a numbered RNO column and returns the first result table.
' LayoutData binds the result, nests ledger, date, voucher and item down the rows, and uses billed
' quantity as the measure. The view passed to LayoutData is forwarded to GetData, which does not
' use it.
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
''' Sales-order rows from vw_BELMEVEL_SalesOrderAnalysis with no date filter; the single view is
''' named "Pivot".
''' </summary>
<ReportAddIn("Sales Order Analysis", "", "SmartList", "Pivot", "27255673-DED3-411e-B90F-AB7802635D75", "1", "Valnerex")> _
Public Class SalesOrderAnalysisPivot
    Inherits BasePivotReport
    Implements BELMEVEL.Reports.IPivotReport
    Dim sSQL As String
#Region "Get Data"
    Public Function GetData(ByVal view As String) As DataTable Implements BELMEVEL.Reports.IPivotReport.GetData
        Dim strSQL As String

        ' ROW_NUMBER numbers the rows from 1 in Ledger_Name order as RNO, so every row carries a
        ' distinct number. Rows that share a ledger have no fixed numbering relative to each
        ' other.
        strSQL = "Select  ROW_NUMBER() OVER(ORDER BY Ledger_Name  ) AS RNO,*" _
               & " From vw_BELMEVEL_SalesOrderAnalysis"

        Dim providerString As String
        providerString = Utility.GetConnectionString()

        Dim dbManager As DBManager = New DBManager(DataProvider.SqlClient, providerString)

        dbManager.Open()
        Dim dsReport As DataSet

        Try

            dsReport = SqlHelper.ExecuteDataset(providerString, CommandType.Text, strSQL)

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
        gridControl = DirectCast(control, DevExpress.XtraPivotGrid.PivotGridControl)

        gridControl.DataSource = GetData(view)

        ' AreaIndex sets the nesting: Ledger_Name is 0, Date 1, Voucher_No 2 and Stock_Item_Name
        ' 3, so each ledger lists its dates, then vouchers, then items.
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

        ' Collapsing the outermost row field shows one quantity total per ledger until the user
        ' expands it.
        totalFields = gridControl.Fields("Ledger_Name")
        If totalFields IsNot Nothing Then totalFields.CollapseAll()

    End Sub

#End Region

#Region "view list"
    Public Function GetViewsList() As System.Collections.IList Implements BELMEVEL.Reports.IPivotReport.GetViewsList
        Dim list As New ArrayList
        ' This view name is only handed back to LayoutData and GetData, and neither of them
        ' branches on it.
        list.Add("Pivot")
        Return list
    End Function

#End Region

End Class
