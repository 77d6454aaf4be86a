Imports BELMEVEL.Reports.Collection.Depreciation

''' <summary>
''' Builds the depreciation rows from the company database: a ledger's voucher entries
''' (AccountingAllocations of Vouchers that are neither cancelled nor optional; a debit,
''' DeemedPositive, adds to the asset, a credit deducts from it) and its rate
''' (LEDGER.DepreciationRate, a yearly percentage). Depreciation on an amount is
''' amount * rate / 100 * days held / days in the year, rounded to 2 places.
''' </summary>
Public NotInheritable Class FactoryDepreciation
    Private Sub New()
    End Sub

    Private Const EntrySql As String = "SELECT v.VouchersID, v.VoucherDate, a.Amount, a.DeemedPositive FROM Vouchers v INNER JOIN AccountingAllocations a ON a.VouchersID = v.VouchersID WHERE a.LedgerID = @p0 AND v.IsCancelled = 0 AND v.IsOptional = 0 AND v.VoucherDate <= @p1"

    Private Shared Function Depreciation(ByVal amount As Decimal, ByVal rate As Decimal, ByVal days As Integer, ByVal yearDays As Integer) As Decimal
        Return Math.Round(amount * rate / 100D * days / yearDays, 2)
    End Function

    ''' <summary>
    ''' One row per asset ledger for the period: ledgerID's, or, when ledgerID is empty or 0, every
    ''' ledger with a rate above zero. The period is beginDate to endDate; a date left unset
    ''' (Nothing) is taken from the financial year that dateRange names, starting at fyStartDate.
    ''' Opening is the balance before the period, additions and subtractions the debits and credits
    ''' within it. DepreciationOpeningBalance is the depreciation on the opening balance over the
    ''' whole period, DepreciationPurchaseAmount / DepreciationSalesAmount that on each addition /
    ''' deduction from its date to the period's end, DepreciationClosingBalnce the first plus the
    ''' second less the third; the net values are the asset's less its depreciation. ledgerName,
    ''' when not empty, names the row instead of LEDGER.Name. The Income Tax Act schedule
    ''' (forIncomeTax) is not built here and gives Nothing, as in DepreciationData.
    ''' </summary>
    Public Shared Function GetDepreciationRows(ByVal ledgerID As String, ByVal dateRange As SLDateRange, ByVal beginDate As Date, ByVal endDate As Date, ByVal fyStartDate As Date, ByVal ledgerName As String, ByVal forIncomeTax As Boolean) As RowCollection
        If forIncomeTax Then Return Nothing
        If dateRange = SLDateRange.sdrThisFinancialYear Then
            If beginDate = Date.MinValue Then beginDate = fyStartDate
            If endDate = Date.MinValue Then endDate = fyStartDate.AddYears(1).AddDays(-1)
        End If
        Dim periodDays As Integer = (endDate - beginDate).Days + 1
        Dim yearDays As Integer = (fyStartDate.AddYears(1) - fyStartDate).Days

        Dim db As New DBMisc()
        Dim ledgers As DataTable
        If String.IsNullOrEmpty(ledgerID) OrElse Val(ledgerID) = 0 Then
            ledgers = db.GetDataTableSQL("SELECT ID, Name, DepreciationRate FROM LEDGER WHERE DepreciationRate > @p0 ORDER BY ID", 0)
        Else
            ledgers = db.GetDataTableSQL("SELECT ID, Name, DepreciationRate FROM LEDGER WHERE ID = @p0", CInt(ledgerID))
        End If

        Dim rows As New RowCollection
        For Each l As DataRow In ledgers.Rows
            Dim row As New Row
            row.LedgerID = CInt(l("ID"))
            row.LedgerName = If(String.IsNullOrEmpty(ledgerName), If(IsDBNull(l("Name")), "", CStr(l("Name"))), ledgerName)
            row.Rate = If(IsDBNull(l("DepreciationRate")), 0D, CDec(l("DepreciationRate")))

            For Each e As DataRow In db.GetDataTableSQL(EntrySql, row.LedgerID, endDate).Rows
                Dim amount As Decimal = Math.Abs(CDec(e("Amount")))
                Dim vDate As Date = CDate(e("VoucherDate")).Date
                Dim debit As Boolean = CBool(e("DeemedPositive"))
                If vDate < beginDate Then
                    row.OpeningBalance += If(debit, amount, -amount)
                ElseIf debit Then
                    row.PurchaseAmount1 += amount
                    row.DepreciationPurchaseAmount += Depreciation(amount, row.Rate, (endDate - vDate).Days + 1, yearDays)
                Else
                    row.SalesAmount += amount
                    row.DepreciationSalesAmount += Depreciation(amount, row.Rate, (endDate - vDate).Days + 1, yearDays)
                End If
            Next

            row.ClosingBalance = row.OpeningBalance + row.PurchaseAmount1 + row.PurchaseAmount2 - row.SalesAmount
            row.DepreciationOpeningBalance = Depreciation(row.OpeningBalance, row.Rate, periodDays, yearDays)
            row.DepreciationClosingBalnce = row.DepreciationOpeningBalance + row.DepreciationPurchaseAmount - row.DepreciationSalesAmount
            row.NetOpeningBalance = row.OpeningBalance
            row.NetClosingBalance = row.ClosingBalance - row.DepreciationClosingBalnce
            rows.Add(row)
        Next
        Return rows
    End Function

    ''' <summary>The additions (debit entries) to ledgerID in the current financial year.</summary>
    Public Shared Function GetVoucherRowsAddition(ByVal ledgerID As Integer) As VoucherDetailRowCollection
        Return GetVoucherRows(ledgerID, True, False)
    End Function

    ''' <summary>The deductions (credit entries) from ledgerID in the current financial year.</summary>
    Public Shared Function GetVoucherRowsDeduction(ByVal ledgerID As Integer) As VoucherDetailRowCollection
        Return GetVoucherRows(ledgerID, False, False)
    End Function

    ''' <summary>The additions to ledgerID, one row per bill allocation of its debit entries.</summary>
    Public Shared Function GetVoucherRowsAdditionForBillWise(ByVal ledgerID As Integer) As VoucherDetailRowCollection
        Return GetVoucherRows(ledgerID, True, True)
    End Function

    ''' <summary>The deductions from ledgerID, one row per bill allocation of its credit entries.</summary>
    Public Shared Function GetVoucherRowsDeductionForBillWise(ByVal ledgerID As Integer) As VoucherDetailRowCollection
        Return GetVoucherRows(ledgerID, False, True)
    End Function

    ''' <summary>
    ''' The ledger's debit (addition) or credit entries dated in the financial year starting at
    ''' WmsFyStartDate, or their bill allocations (billWise), by date: Balance is the amount,
    ''' TotalDays the days from the voucher date to the year's end (both counted), Rate the
    ''' ledger's, Depreciation worked out from the three.
    ''' </summary>
    Private Shared Function GetVoucherRows(ByVal ledgerID As Integer, ByVal addition As Boolean, ByVal billWise As Boolean) As VoucherDetailRowCollection
        Dim fyStart As Date = WmsFyStartDate
        Dim fyEnd As Date = fyStart.AddYears(1).AddDays(-1)
        Dim yearDays As Integer = (fyEnd - fyStart).Days + 1
        Dim rate As Decimal = CDec(DatabaseLayer.DBLedger.GetRate(ledgerID))

        Dim sql As String
        If billWise Then
            sql = "SELECT v.VouchersID, v.VoucherDate, b.Amount FROM Vouchers v INNER JOIN AccountingAllocations a ON a.VouchersID = v.VouchersID INNER JOIN BillAllocations b ON b.VouchersID = a.VouchersID AND b.LedgerID = a.LedgerID"
        Else
            sql = "SELECT v.VouchersID, v.VoucherDate, a.Amount FROM Vouchers v INNER JOIN AccountingAllocations a ON a.VouchersID = v.VouchersID"
        End If
        sql &= " WHERE a.LedgerID = @p0 AND a.DeemedPositive = @p1 AND v.IsCancelled = 0 AND v.IsOptional = 0 AND v.VoucherDate >= @p2 AND v.VoucherDate <= @p3 ORDER BY v.VoucherDate, v.VouchersID"

        Dim rows As New VoucherDetailRowCollection
        For Each e As DataRow In New DBMisc().GetDataTableSQL(sql, ledgerID, addition, fyStart, fyEnd).Rows
            Dim row As New VoucherDetailRow
            row.VoucherID = CInt(e("VouchersID"))
            row.VoucherDate = CDate(e("VoucherDate")).Date
            row.Balance = Math.Abs(CDec(e("Amount")))
            row.TotalDays = (fyEnd - row.VoucherDate).Days + 1
            row.Rate = rate
            row.Depreciation = Depreciation(row.Balance, rate, row.TotalDays, yearDays)
            rows.Add(row)
        Next
        Return rows
    End Function
End Class
