' Supplies a pivot-grid report of sales lines with their agent commission ledger, in two views
' that differ only in the voucher type they read. GetViewsList names the views, and LayoutData
' passes the chosen view to GetData. GetData builds the query text, adds optional date bounds from
' the inherited _FromDate/_ToDate and StartDate/EndDate fields, runs the query and returns the
' first result table, which LayoutData binds as the grid's data source. The inherited date fields
' must be set on the instance before LayoutData runs, or the filter does not apply. No field areas
' are arranged in this class.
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
''' Two views over vw_BELMEVEL_SalesReportWithCommission, invoices and delivery notes, each
''' optionally bounded by date.
''' </summary>
<ReportAddIn("Agent's Commission", "", "SmartList", "Pivot", "{CB0B0571-0ACE-47f7-8F73-C6CC851215F7}", "1", "Valnerex")> _
Public Class AgentCommission
    Inherits BasePivotReport
    Implements BELMEVEL.Reports.IPivotReport

#Region "View list"

    ''' <summary>
    ''' GetData and LayoutData compare against these two exact strings, and any other string falls
    ''' through to their delivery-note branch.
    ''' </summary>
    Function GetViewsList() As System.Collections.IList Implements BELMEVEL.Reports.IPivotReport.GetViewsList
        Dim views As New ArrayList
        views.Add("Invoice Date")
        views.Add("Delivery Note Date")

        Return views

    End Function

#End Region

#Region "Get data"

    Public Function GetData(ByVal view As String) As System.Data.DataTable Implements BELMEVEL.Reports.IPivotReport.GetData
        Dim strSQL As String

        Dim ParamList As New List(Of QueryParameter)
        Dim param1 As QueryParameter
        Dim param As QueryParameter


        ' Only the exact string "Invoice Date" selects invoices, and invoice rows also need a
        ' non-empty Invoice_No. Every other view value, including Nothing, reads delivery notes.
        If view = "Invoice Date" Then

            strSQL = "Select Date,Voucher_No,Ledger_Name,Agent_Commission_Ledger_Name,Stock_Item_Name,Discount_Amount,Amount,Quantity_Billed" _
                   & " From vw_BELMEVEL_SalesReportWithCommission Where Voucher_Type_Name = 'Invoice' AND Invoice_No<>''"

        Else
            strSQL = "Select Date,Voucher_No,Ledger_Name,Agent_Commission_Ledger_Name,Stock_Item_Name,Discount_Amount,Amount,Quantity_Billed" _
               & " From vw_BELMEVEL_SalesReportWithCommission Where Voucher_Type_Name = 'Delivery Note'"

        End If

        ' Each bound appends an AND clause to a WHERE that already has a condition, so the text is
        ' valid with none, one or both bounds. An empty _FromDate leaves the lower side open even
        ' if StartDate holds a value. Example: with _FromDate non-empty and _ToDate empty, the
        ' query ends "... AND Date >= @FromDate" and takes one date parameter.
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

            ' Only the first table of the returned DataSet is used.
            dsReport = SqlHelper.ExecuteDataset(providerString, CommandType.Text, strSQL, ParamList.ToArray)

            Return dsReport.Tables(0)
        Catch ex As Exception
            ' Any failure is shown to the user and yields Nothing, so LayoutData binds
            ' Nothing to the grid.
            XtraMessageBox.Show(ex.Message)
            Return Nothing
        Finally
            dbManager.Dispose()
        End Try


    End Function

#End Region

#Region "Layout"

    Public Sub LayoutData(ByVal PivotGridControl As Object, ByVal view As String) Implements BELMEVEL.Reports.IPivotReport.LayoutData

        Dim pivotGrid As DevExpress.XtraPivotGrid.PivotGridControl = TryCast(PivotGridControl, DevExpress.XtraPivotGrid.PivotGridControl)

        ' Both branches call GetData with the view's own name. Because GetData treats anything but
        ' "Invoice Date" as delivery notes, an unknown view still shows delivery-note rows.
        If view = "Invoice Date" Then
            pivotGrid.DataSource = GetData("Invoice Date")
        Else
            pivotGrid.DataSource = GetData("Delivery Note Date")
        End If


    End Sub

#End Region

End Class
