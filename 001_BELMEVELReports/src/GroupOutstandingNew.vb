Imports Microsoft.VisualBasic
Imports System
<Serializable()> Public Class GroupOutstandingNew
    Implements IReportData

    Private DisplayOptions As ParamBillsReceivables
    ''' <summary>The pending bills (GetOutstandingLedgerDataset) and the ledgers' balances.</summary>
    Private dtBills, dtBalances As System.Data.DataTable

    ''' <summary>
    ''' GetData has no As clause, so it returns Object: an OutStanding.OutStandingRow whose
    ''' VoucherRowDetail holds, ledger by ledger (the options' ledger, or those under its group and
    ''' sub-groups), each bill with something pending as at the end date (its reference, first date,
    ''' days since, amount: debit positive) and what the ledger's balance holds beyond its bills
    ''' ("On Account"); PendingTotal is their sum.
    ''' </summary>
    Public Function GetData() Implements IReportData.GetData
        GetOutstandingLedgerDataset()
        Dim result As New Collection.OutStanding.OutStandingRow With {.VoucherRowDetail = New Collection.OutStanding.VoucherRowCollection}
        For Each l As System.Data.DataRow In dtBalances.Rows
            Dim bills As System.Data.DataRow() = dtBills.Select("LedgerID = " & CInt(l("LedgerID")))
            For Each b As System.Data.DataRow In bills
                Dim billDate As Date = CDate(b("BillDate"))
                result.VoucherRowDetail.Add(New Collection.OutStanding.VoucherRow With {.LedgerName = l("Name").ToString(), .RefernceNo = b("Ref").ToString(), .BillDate = billDate, .VoucherDate = billDate,
                                            .VoucherID = CInt(b("VouchersID")), .TotalDays = CInt((DisplayOptions.EndDate - billDate).TotalDays), .Pending = CDec(b("Amount"))})
            Next
            Dim onAccount As Decimal = CDec(l("Amount")) - bills.Sum(Function(b) CDec(b("Amount")))
            If onAccount <> 0 Then result.VoucherRowDetail.Add(New Collection.OutStanding.VoucherRow With {.LedgerName = l("Name").ToString(), .RefernceNo = "On Account", .Pending = onAccount})
        Next
        result.PendingTotal = result.VoucherRowDetail.Cast(Of Collection.OutStanding.VoucherRow)().Sum(Function(v) v.Pending)
        Return result
    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
            Return DisplayOptions
        End Get
        Set(ByVal Value As Object)
            DisplayOptions = CType(Value, ParamBillsReceivables)
        End Set
    End Property

    ''' <summary>The options' group (by ID, else by name) and the groups under it, as a list of IDs.</summary>
    Private Function GetGroupIDs() As String
        Dim groups As System.Data.DataTable = New DBMisc().GetDataTableSQL("SELECT GroupID, ParentID, Name FROM [Group]")
        Dim ids As New List(Of Integer)(groups.Select().Where(Function(g) CInt(g("GroupID")) = DisplayOptions.GroupID OrElse (DisplayOptions.GroupID = 0 AndAlso g("Name").ToString() = DisplayOptions.GroupName)).Select(Function(g) CInt(g("GroupID"))))
        For i As Integer = 0 To groups.Rows.Count
            For Each g As System.Data.DataRow In groups.Rows
                If ids.Contains(CInt(g("ParentID"))) AndAlso Not ids.Contains(CInt(g("GroupID"))) Then ids.Add(CInt(g("GroupID")))
            Next
        Next
        Return String.Join(",", ids.DefaultIfEmpty(-1))
    End Function

    ''' <summary>
    ''' The ledgers reported (the options' ledger, else those under the group) with their balance as
    ''' at the end date (dtBalances), and their bills (BillAllocations of the ledger on live vouchers
    ''' to that date, by reference: the first date and the amount left, debit positive; dtBills).
    ''' </summary>
    Private Sub GetOutstandingLedgerDataset()
        Dim ledgers As String = If(DisplayOptions.LedgerID <> 0, "l.ID = @p1", "l.ParentID IN (" & GetGroupIDs() & ")")
        dtBalances = New DBMisc().GetDataTableSQL("SELECT l.ID AS LedgerID, l.Name, SUM(CASE WHEN a.DeemedPositive = 1 THEN a.Amount ELSE -a.Amount END) AS Amount " &
            "FROM AccountingAllocations a INNER JOIN Vouchers v ON v.VouchersID = a.VouchersID INNER JOIN LEDGER l ON l.ID = a.LedgerID " &
            "WHERE v.IsCancelled = 0 AND v.IsOptional = 0 AND v.VoucherDate <= @p0 AND " & ledgers & " GROUP BY l.ID, l.Name HAVING SUM(CASE WHEN a.DeemedPositive = 1 THEN a.Amount ELSE -a.Amount END) <> 0 ORDER BY l.Name", DisplayOptions.EndDate, DisplayOptions.LedgerID)
        dtBills = New DBMisc().GetDataTableSQL("SELECT b.LedgerID, b.Name AS Ref, MIN(COALESCE(b.BillDate, v.VoucherDate)) AS BillDate, MIN(v.VouchersID) AS VouchersID, " &
            "SUM(CASE WHEN (SELECT MAX(CAST(a.DeemedPositive AS int)) FROM AccountingAllocations a WHERE a.VouchersID = b.VouchersID AND a.LedgerID = b.LedgerID) = 1 THEN b.Amount ELSE -b.Amount END) AS Amount " &
            "FROM BillAllocations b INNER JOIN Vouchers v ON v.VouchersID = b.VouchersID INNER JOIN LEDGER l ON l.ID = b.LedgerID " &
            "WHERE v.IsCancelled = 0 AND v.IsOptional = 0 AND v.VoucherDate <= @p0 AND " & ledgers & " GROUP BY b.LedgerID, b.Name " &
            "HAVING SUM(CASE WHEN (SELECT MAX(CAST(a.DeemedPositive AS int)) FROM AccountingAllocations a WHERE a.VouchersID = b.VouchersID AND a.LedgerID = b.LedgerID) = 1 THEN b.Amount ELSE -b.Amount END) <> 0 ORDER BY 3", DisplayOptions.EndDate, DisplayOptions.LedgerID)
    End Sub

    ''' <summary>
    ''' This is Public, unlike the other helpers, so code outside the class can call it.
    ''' </summary>
    Public Sub MergedDataTable(ByVal dt1 As System.Data.DataTable, ByVal dt2 As System.Data.DataTable, ByVal dt3 As System.Data.DataTable)

    End Sub


    Private Sub GetForexGainLoss()

    End Sub


End Class
