Imports BELMEVEL.Reports.Collection.Depreciation

''' <summary>
''' Turns the depreciation row collections of 018 into the DataTables the depreciation screens
''' read by column name.
''' </summary>
Public NotInheritable Class MakeDataTable
    Private Sub New()
    End Sub

    ''' <summary>
    ''' Adds one row to dt (DepreciationData's column layout) per ledger row: the asset's opening,
    ''' additions (both purchase amounts), subtractions (sales) and closing, the same four for its
    ''' depreciation (Dp...), and the net opening and closing values. No rows leaves dt empty.
    ''' </summary>
    Public Shared Function GetDataTable(ByVal rows As RowCollection, ByVal dt As DataTable) As DataTable
        If rows Is Nothing Then Return dt
        For Each r As IRow In rows
            dt.Rows.Add(r.LedgerID, r.LedgerName, r.Rate,
                        r.OpeningBalance, r.PurchaseAmount1 + r.PurchaseAmount2, r.SalesAmount, r.ClosingBalance,
                        r.DepreciationOpeningBalance, r.DepreciationPurchaseAmount, r.DepreciationSalesAmount, r.DepreciationClosingBalnce,
                        r.NetOpeningBalance, r.NetClosingBalance)
        Next
        dt.AcceptChanges()
        Return dt
    End Function

    ''' <summary>
    ''' One row per voucher in the columns frmVoucherDetails reads: LedgerID (left empty, the rows
    ''' do not carry it), VoucherID, VoucherDate (text yyyy-MM-dd, so the screen can drop empty
    ''' dates and sort by it), Amount (the row's Balance), TotalDays, Rate and Depreciation. A dt of
    ''' Nothing gets that layout first; no rows gives it empty.
    ''' </summary>
    Public Shared Function GetDataTable(ByVal rows As VoucherDetailRowCollection, ByVal dt As DataTable) As DataTable
        If dt Is Nothing Then
            dt = New DataTable
            dt.Columns.Add("LedgerID", GetType(Int32))
            dt.Columns.Add("VoucherID", GetType(Int32))
            dt.Columns.Add("VoucherDate", GetType(String))
            dt.Columns.Add("Amount", GetType(Decimal))
            dt.Columns.Add("TotalDays", GetType(Int32))
            dt.Columns.Add("Rate", GetType(Decimal))
            dt.Columns.Add("Depreciation", GetType(Decimal))
        End If
        If rows Is Nothing Then Return dt
        For Each r As IVoucherDetailRow In rows
            Dim dr As DataRow = dt.NewRow()
            dr("VoucherID") = r.VoucherID
            dr("VoucherDate") = r.VoucherDate.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
            dr("Amount") = r.Balance
            dr("TotalDays") = r.TotalDays
            dr("Rate") = r.Rate
            dr("Depreciation") = r.Depreciation
            dt.Rows.Add(dr)
        Next
        dt.AcceptChanges()
        Return dt
    End Function
End Class
