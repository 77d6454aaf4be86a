Imports System.Data.SqlClient

''' <summary>
''' The cost centres of a company database: strDB names the database; txtAlias and txtItem name
''' the columns the master list gives the centre's name and the item it breaks up.
''' </summary>
Public Class DALCostCentre
    Public Property txtAlias As String = gsCostCentreColumn1
    Public Property txtItem As String = gsCostCentreColumn2
    Public Property strDB As String

    ''' <summary>The cost centres: Cost_ID, the name as txtAlias and as txtItem.</summary>
    Public Function GetCostCentreMaster() As DataTable
        Return Query("SELECT CostCentreID AS Cost_ID, Name AS [" & txtAlias & "], Name AS [" & txtItem & "] FROM CostCentre ORDER BY Name")
    End Function

    ''' <summary>The cost centres: Cost_ID and Cost_centre (the name).</summary>
    Public Function GetBELMEVELCostCenterMaster() As DataTable
        Return Query("SELECT CostCentreID AS Cost_ID, Name AS Cost_centre FROM CostCentre")
    End Function

    ''' <summary>
    ''' The cost centre allocations of the lines of live vouchers dated from fromDate to toDate:
    ''' their cost category and cost centre, the line's ledger, the voucher's date and the amount as
    ''' a debit or a credit.
    ''' </summary>
    Public Function GetAllocations(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Return New DBMisc().GetDataTableSQL("SELECT ISNULL(k.Name, '') AS Category, c.Name AS CostCentre, ISNULL(l.Name, '') AS Ledger, v.VoucherDate, " &
            "CASE WHEN c.DeemedPositive = 1 THEN c.Amount ELSE 0 END AS Debit, CASE WHEN c.DeemedPositive = 1 THEN 0 ELSE c.Amount END AS Credit " &
            "FROM CostCentreAllocation c INNER JOIN Vouchers v ON v.VouchersID = c.VouchersID LEFT JOIN LEDGER l ON l.ID = c.LedgerID LEFT JOIN CostCategory k ON k.CostCategoryID = c.CategoryID " &
            "WHERE v.IsCancelled = 0 AND v.IsOptional = 0 AND v.VoucherDate >= @p0 AND v.VoucherDate <= @p1 ORDER BY k.Name, c.Name, l.Name, v.VoucherDate", fromDate, toDate)
    End Function

    Private Function Query(ByVal sql As String) As DataTable
        Dim table As New DataTable
        Using da As New SqlDataAdapter(sql, SqlClientConnectionString(If(String.IsNullOrEmpty(strDB), GetDatabase(), strDB)))
            da.Fill(table)
        End Using
        Return table
    End Function
End Class
