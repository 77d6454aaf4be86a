' Supplies a pivot-grid report of every column of vw_BELMEVEL_LedgerBalances, laid out in two
' arrangements of the same data. GetData ignores the view and runs one unfiltered query.
' LayoutData binds the result, then places the CCY, Group and Ledger_Name fields and the two
' balance measures according to the view name. The view strings must match GetViewsList exactly,
' including the double space in the second one. After the layout, the three dimension fields are
' collapsed so the grid opens at the top level of each.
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


<ReportAddIn("Ledger Balances", "", "SmartList", "Pivot", "ae1203q7-e23a-4dd2-b26a-a1a74c81b697", "1", "Valnerex")> _
Public Class LedgerBalances
    Inherits BasePivotReport
    Implements BELMEVEL.Reports.IPivotReport

#Region "View List"

    Public Function GetViewsList() As System.Collections.IList Implements BELMEVEL.Reports.IPivotReport.GetViewsList
        Dim list As New ArrayList

        list.Add("Group : Ledger : Currency")
        ' The two spaces before "Ledger" are part of the name, and LayoutData matches them
        ' literally.
        list.Add("Currency : Group :  Ledger")
        Return list
    End Function

#End Region

#Region "Get Data"

    Public Function GetData(ByVal view As String) As System.Data.DataTable Implements BELMEVEL.Reports.IPivotReport.GetData
        Dim strSQL As String
        Dim ParamList As New List(Of QueryParameter)
        Dim param1 As QueryParameter
        Dim param As QueryParameter


        ' No date or voucher filter applies here, so the inherited date fields have no effect on
        ' this report.
        strSQL = "Select * From vw_BELMEVEL_LedgerBalances"

        Dim providerString As String
        providerString = Utility.GetConnectionString()

        Dim dbManager As DBManager = New DBManager(DataProvider.SqlClient, providerString)

        param1 = New QueryParameter("@Param1", DbType.String, "1")
        ParamList.Add(param1)

        dbManager.Open()
        Dim dsReport As DataSet

        Try

            ' The Finally block disposes dbManager whether the query returns or the exception is
            ' rethrown.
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

    Public Sub LayoutData(ByVal PivotGridControl As Object, ByVal view As String) Implements BELMEVEL.Reports.IPivotReport.LayoutData
        Dim gridControl As DevExpress.XtraPivotGrid.PivotGridControl
        Dim totalFields As DevExpress.XtraPivotGrid.PivotGridField

        gridControl = DirectCast(PivotGridControl, DevExpress.XtraPivotGrid.PivotGridControl)
        gridControl.DataSource = GetData(view)

        ' In this view Group sits in the filter area, so the rows are ledgers with currency nested
        ' under them (AreaIndex 0 then 1) and there are no column fields. Any view string other
        ' than the two listed leaves the field areas as they were.
        If view = "Group : Ledger : Currency" Then

            gridControl.Fields("CCY").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
            gridControl.Fields("CCY").AreaIndex = 1
            gridControl.Fields("Group").Area = DevExpress.XtraPivotGrid.PivotArea.FilterArea
            gridControl.Fields("Group").AreaIndex = 0
            gridControl.Fields("Ledger_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
            gridControl.Fields("Ledger_Name").AreaIndex = 0
            'CCY Balance as not for printing
            gridControl.Fields("CCY Balance").Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
            ' CCY Balance takes data index 0 and Balance takes index 1, so the two values appear
            ' side by side in that order.
            gridControl.Fields("CCY Balance").AreaIndex = 0
            gridControl.Fields("Balance").Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
            gridControl.Fields("Balance").AreaIndex = 1

        ElseIf view = "Currency : Group :  Ledger" Then

            ' In this view Group forms the rows, while currency and then ledger form nested column
            ' headers, so each ledger appears under its currency.
            gridControl.Fields("Group").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
            gridControl.Fields("Group").AreaIndex = 0
            gridControl.Fields("CCY").Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
            gridControl.Fields("CCY").AreaIndex = 0
            gridControl.Fields("Ledger_Name").Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
            gridControl.Fields("Ledger_Name").AreaIndex = 1
            'CCY Balance as not for printing
            gridControl.Fields("CCY Balance").Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
            gridControl.Fields("CCY Balance").AreaIndex = 0
            gridControl.Fields("Balance").Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
            gridControl.Fields("Balance").AreaIndex = 1

        End If

        ' Collapsing Group, Ledger_Name and CCY shows only the top-level totals until the user
        ' expands them.
        totalFields = gridControl.Fields("Group")
        If totalFields IsNot Nothing Then totalFields.CollapseAll()

        totalFields = gridControl.Fields("Ledger_Name")
        If totalFields IsNot Nothing Then totalFields.CollapseAll()

        totalFields = gridControl.Fields("CCY")
        If totalFields IsNot Nothing Then totalFields.CollapseAll()

    End Sub

#End Region

End Class
