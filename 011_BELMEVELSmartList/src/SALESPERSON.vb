' Supplies a pivot-grid report of billed quantities and last rates per item and date for each
' ledger, read from vw_BELMEVEL_SalesReportWithCommission. GetData applies no voucher-type filter,
' only the optional inherited date bounds, and returns the first result table. LayoutData binds
' that table with ledgers across, date and item down, and two measures. The date fields must be
' set before LayoutData runs, or they do not narrow the rows.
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

<ReportAddIn("Sales Person (Agent)", "", "SmartList", "Pivot", "3dde2349-671d-40a9-8481-08ce6054c164", "1", "Valnerex")> _
Public Class SalesPerson
    Inherits BasePivotReport
    Implements BELMEVEL.Reports.IPivotReport

#Region "Get Data"

    Public Function GetData(ByVal view As String) As Data.DataTable Implements Reports.IPivotReport.GetData

        Dim strSQL As String

        Dim ParamList As New List(Of QueryParameter)
        Dim param1 As QueryParameter
        Dim param As QueryParameter

        ' Where 1=1 lets each optional date clause begin with AND. With no dates set, the query
        ' returns every row of the view, of every voucher type.
        strSQL = "Select Stock_Item_Name,Date,Ledger_Name,Quantity_Billed,Last_Rate From vw_BELMEVEL_SalesReportWithCommission Where 1=1"


        ' _FromDate only decides whether the lower bound applies; the value compared is StartDate.
        ' Example: with only _FromDate set, the query ends "Where 1=1 AND Date >= @FromDate".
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
            ' Any exception is passed on to the caller.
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

        ' The incoming view is not forwarded, and GetData ignores its argument.
        PivotGridControl.DataSource = Me.GetData("View")

        PivotGridControl.Fields("Ledger_Name").Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        PivotGridControl.Fields("Date").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        PivotGridControl.Fields("Stock_Item_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        ' Quantity_Billed and Last_Rate both sit in the data area with no AreaIndex, so their
        ' order is left to the grid.
        PivotGridControl.Fields("Quantity_Billed").Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        PivotGridControl.Fields("Last_Rate").Area = DevExpress.XtraPivotGrid.PivotArea.DataArea

        Dim totalFields As DevExpress.XtraPivotGrid.PivotGridField

        ' Ledger_Name is the only column field, and this collapses its values.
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
