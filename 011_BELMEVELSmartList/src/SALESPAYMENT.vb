' Supplies a pivot-grid report of point-of-sale payments from vw_BELMEVEL_POSReport. It keeps only
' rows whose currency differs from BaseCurrency and can be bounded by the inherited date fields.
' GetData builds the parameterised query and returns the first result table. LayoutData binds that
' table with ledgers, bank ledgers and voucher numbers down the rows, currency and date across,
' and Balance as the measure.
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

<ReportAddIn("POS Payment", "", "SmartList", "Pivot", "34286589-e339-45de-8a06-22eb7b0878b5", "1", "Valnerex")> _
Public Class SalesPayment
    Inherits BasePivotReport
    Implements BELMEVEL.Reports.IPivotReport

#Region "Get Data"

    Public Function GetData(ByVal view As String) As Data.DataTable Implements Reports.IPivotReport.GetData

        Dim strSQL As String

        Dim ParamList As New List(Of QueryParameter)
        Dim param1, param2 As QueryParameter
        Dim param As QueryParameter

        ' A row whose CCY equals BaseCurrency fails the <> test and is left out. Under standard
        ' SQL comparison rules, a row with a NULL CCY also fails it.
        strSQL = "Select Date,Voucher_No,Voucher_Type,CCY,Bank_Ledger_Name,Ledger_Name,Balance " _
               & " From vw_BELMEVEL_POSReport Where CCY <> @BaseCurrency"

        param = New QueryParameter("@BaseCurrency", DbType.String, BaseCurrency)
        ParamList.Add(param)

        ' Each bound is added only when its string field is non-empty. Example: with both set, the
        ' query ends "CCY <> @BaseCurrency AND Date >= @FromDate AND Date <= @ToDate", using
        ' StartDate and EndDate as the values.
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
        param2 = New QueryParameter("@Param2", DbType.String, "2")
        ParamList.Add(param2)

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

        PivotGridControl.DataSource = Me.GetData("View")

        PivotGridControl.Fields("Ledger_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        ' CCY and date both go to the column area with no AreaIndex, so their nesting order is
        ' left to the grid.
        PivotGridControl.Fields("CCY").Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        PivotGridControl.Fields("date").Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        PivotGridControl.Fields("Bank_Ledger_Name").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        PivotGridControl.Fields("voucher_no").Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        ' Balance is the only measure. Voucher_Type is loaded, but no area is assigned to it here.
        PivotGridControl.Fields("Balance").Area = DevExpress.XtraPivotGrid.PivotArea.DataArea

        Dim totalFields As DevExpress.XtraPivotGrid.PivotGridField
        ' Collapsing Ledger_Name shows one row of balances per ledger until the user expands it.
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
