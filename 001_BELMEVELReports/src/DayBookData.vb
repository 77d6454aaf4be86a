' Turns the day book options into a single VoucherData. One SQL query does the filtering and
' ordering, and works out each voucher's particulars and debit and credit sums in subqueries. The
' loop then only copies each row into a VoucherRow and adds to the running totals. GetData casts
' Options to ParamDayBook, so the options must be of that type.
Imports BELMEVEL.Reports.Collection.DayBook

''' <summary>
''' The day book's data: the company's vouchers (not cancelled) dated in the options' period
''' (FromDate to ToDate) with a line for the options' ledger (LedgerCriteriaID, when one is
''' chosen), oldest first, one VoucherRow each over its accounting lines
''' (Vouchers, AccountingAllocations): the party (or first line's ledger), debit and credit totals.
''' </summary>
Public Class DayBookData
    Implements IReportData

    Public Sub New(ByVal options As Object)
        Me.Options = options
    End Sub

    Public Property Options() As Object Implements IReportData.Options

    Public Function GetData() As Object Implements IReportData.GetData
        Dim o As ParamDayBook = CType(Options, ParamDayBook)
        Dim rows As New VoucherRowCollection
        Dim vd As New VoucherData With {.VoucherRows = rows, .Ledgers = New LedgerRowCollection}
        ' The @p2 <= 0 test turns the ledger filter off, so a LedgerCriteriaID of 0 or less keeps
        ' every voucher in the period.
        Dim dt As DataTable = New DBMisc().GetDataTableSQL(
            "SELECT v.VouchersID, v.VoucherDate, v.VoucherNumber, v.EntityType, v.Narration, v.Amount, v.IsOptional, t.VoucherTypesAbbr, " &
            "ISNULL(v.PartyName, (SELECT TOP 1 l.Name FROM AccountingAllocations a INNER JOIN LEDGER l ON l.ID = a.LedgerID WHERE a.VouchersID = v.VouchersID ORDER BY a.AccountingAllocationsID)) AS Particulars, " &
            "(SELECT SUM(a.Amount) FROM AccountingAllocations a WHERE a.VouchersID = v.VouchersID AND a.DeemedPositive = 1) AS Debit, " &
            "(SELECT SUM(a.Amount) FROM AccountingAllocations a WHERE a.VouchersID = v.VouchersID AND a.DeemedPositive = 0) AS Credit " &
            "FROM Vouchers v LEFT JOIN VoucherTypes t ON t.VoucherTypesID = v.VoucherTypesID " &
            "WHERE v.IsCancelled = 0 AND v.VoucherDate >= @p0 AND v.VoucherDate <= @p1 " &
            "AND (@p2 <= 0 OR EXISTS (SELECT 1 FROM AccountingAllocations a WHERE a.VouchersID = v.VouchersID AND a.LedgerID = @p2)) ORDER BY v.VoucherDate, v.VouchersID",
            CDate(o.FromDate), CDate(o.ToDate), o.LedgerCriteriaID)
        For Each r As DataRow In dt.Rows
            Dim vr As New VoucherRow
            vr.VoucherID = CInt(r("VouchersID"))
            vr.VoucherDate = CDate(r("VoucherDate"))
            vr.VoucherNo = r("VoucherNumber").ToString()
            vr.VoucherType = r("EntityType").ToString()
            ' The LEFT JOIN gives a null abbreviation when the voucher's type row is missing, so
            ' the entity type is shown instead.
            vr.Abbr = If(IsDBNull(r("VoucherTypesAbbr")), vr.VoucherType, r("VoucherTypesAbbr").ToString())
            vr.Particulars = r("Particulars").ToString()
            vr.Narration = r("Narration").ToString()
            vr.VoucherAmount = If(IsDBNull(r("Amount")), 0D, CDec(r("Amount")))
            ' SUM over no matching lines gives NULL, so a voucher with only credit lines gets
            ' AmountDr 0.
            vr.AmountDr = If(IsDBNull(r("Debit")), 0D, CDec(r("Debit")))
            vr.AmountCr = If(IsDBNull(r("Credit")), 0D, CDec(r("Credit")))
            vr.Optional = CBool(r("IsOptional"))
            ' The totals cover every voucher returned: debits of 100 and 250 give AmountDrTotal
            ' 350.
            vd.AmountDrTotal += vr.AmountDr
            vd.AmountCrTotal += vr.AmountCr
            rows.Add(vr)
        Next
        ' The one VoucherData, holding all rows and totals, becomes the report data's only entry.
        Dim data As New Data
        data.VoucherData.Add(vd)
        Return data
    End Function
End Class
