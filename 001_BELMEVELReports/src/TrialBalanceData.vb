Imports BELMEVEL.Reports.Collection.TrialBalance

''' <summary>
''' The trial balance's data: one Row per ledger with accounting lines on vouchers (not cancelled,
''' not optional) dated up to the options' EndDate, by name: opening (before StartDate, with the ledger's
''' own opening balance), the
''' period's transactions and the closing balance on its debit or credit side; the MainRow totals.
''' </summary>
Public Class TrialBalanceData
    Implements IReportData

    Public Sub New(ByVal options As Object)
        Me.Options = options
    End Sub

    Public Property Options() As Object Implements IReportData.Options

    Public Function GetData() As Object Implements IReportData.GetData
        Dim o As ParamTrialBalance = CType(Options, ParamTrialBalance)
        Dim main As New MainRow With {.Rows = New RowCollection}
        Dim dt As DataTable = New DBMisc().GetDataTableSQL(
            "SELECT l.ID, l.Name, " &
            "SUM(CASE WHEN v.VoucherDate < @p0 AND a.DeemedPositive = 1 THEN a.Amount ELSE 0 END) AS OpeningDr, " &
            "SUM(CASE WHEN v.VoucherDate < @p0 AND a.DeemedPositive = 0 THEN a.Amount ELSE 0 END) AS OpeningCr, " &
            "SUM(CASE WHEN v.VoucherDate >= @p0 AND a.DeemedPositive = 1 THEN a.Amount ELSE 0 END) AS TransactionDr, " &
            "SUM(CASE WHEN v.VoucherDate >= @p0 AND a.DeemedPositive = 0 THEN a.Amount ELSE 0 END) AS TransactionCr " &
            "FROM AccountingAllocationsWithOpening a INNER JOIN VouchersWithOpening v ON v.VouchersID = a.VouchersID INNER JOIN LEDGER l ON l.ID = a.LedgerID " &
            "WHERE v.IsCancelled = 0 AND v.IsOptional = 0 AND v.VoucherDate <= @p1 GROUP BY l.ID, l.Name ORDER BY l.Name",
            o.StartDate, o.EndDate)
        For Each r As DataRow In dt.Rows
            Dim c As New ColGroup With {.OpeningDr = CDec(r("OpeningDr")), .OpeningCr = CDec(r("OpeningCr")), .TransactionDr = CDec(r("TransactionDr")), .TransactionCr = CDec(r("TransactionCr"))}
            Dim closing As Decimal = c.OpeningDr - c.OpeningCr + c.TransactionDr - c.TransactionCr
            If closing > 0 Then c.ClosingDr = closing Else c.ClosingCr = -closing
            Dim cols As New ColGroupCollection
            cols.Add(c)
            main.Rows.Add(New Row With {.ID = CInt(r("ID")), .Particulars = r("Name").ToString(), .Cols = cols})
            main.OpeningDrTotal += c.OpeningDr
            main.OpeningCrTotal += c.OpeningCr
            main.TransactionDrTotal += c.TransactionDr
            main.TransactionCrTotal += c.TransactionCr
            main.ClosingDrTotal += c.ClosingDr
            main.ClosingCrTotal += c.ClosingCr
        Next
        Return main
    End Function
End Class
