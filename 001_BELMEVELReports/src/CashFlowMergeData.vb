Imports BELMEVEL.Reports.Collection
Imports BELMEVEL.Reports.Collection.BalanceSheet
Imports BELMEVEL.Reports.DoubleEntry


''' <summary>
''' Cash flow merge, holding one ParamCashFlow per merged column in options.
''' </summary>
<Serializable()> Public Class CashFlowMergeData
    Inherits BaseMergeData

    Private options As ParamCashFlow()
    Private mDisplayOptions As ParamCashFlow


    Public Property DisplayOptions() As ParamCashFlow

        Get
            Return mDisplayOptions
        End Get
        Set(ByVal Value As ParamCashFlow)
            mDisplayOptions = Value
        End Set
    End Property


    Public Sub RemoveColumn(ByVal columnid As String)
    End Sub


    ''' <summary>
    ''' Returns the same array that is reset next, so the caller gets elements already passed
    ''' through Reset.
    ''' </summary>
    Public Function GetDisplayOptions() As ParamCashFlow()
        GetDisplayOptions = options
        ResetDisplayOptions()
    End Function

    Public Sub ResetDisplayOptions()
        Dim i As Integer

        ' A Nothing options array throws NullReferenceException here.
        For i = 0 To options.Length - 1
            options(i).Reset()
        Next i

    End Sub

    Public Sub UpdateDisplayOptions()

    End Sub

    Public Overrides Sub AddColumn(ByVal startDate As Date, ByVal endDate As Date, ByVal companyKey As Integer)


    End Sub

    Public Sub DoDisplay()

        options = Display()

    End Sub

    ''' <summary>The cash flow of DisplayOptions (DataGenerate).</summary>
    Public Function DoWork() As Data
        Return DataGenerate(DisplayOptions)
    End Function

    Public Sub GenarateMergeData()

    End Sub

    ''' <summary>The nett flow (inflow less outflow) of each column: one, the options' period.</summary>
    Public Function GetNettFlow() As Decimal()
        Dim data As Data = DoWork()
        Return New Decimal() {data.Left.Total - data.Right.Total}
    End Function

    ''' <summary>The ledgers of the cash-in-hand and bank account groups and the groups under them, as a list of IDs.</summary>
    Public Shared Function GetCashBankLedgers() As String
        Dim groups As DataTable = New DBMisc().GetDataTableSQL("SELECT GroupID, ParentID, Name FROM [Group]")
        Dim ids As New List(Of Integer)(groups.Select().Where(Function(g) g("Name").ToString() = SQL.Group.CASH OrElse g("Name").ToString() = SQL.Group.BANK).Select(Function(g) CInt(g("GroupID"))))
        For i As Integer = 0 To groups.Rows.Count
            ids.AddRange(groups.Select().Where(Function(g) ids.Contains(CInt(g("ParentID"))) AndAlso Not ids.Contains(CInt(g("GroupID")))).Select(Function(g) CInt(g("GroupID"))).ToArray())
        Next
        Dim ledgers As DataTable = New DBMisc().GetDataTableSQL("SELECT ID FROM LEDGER WHERE ParentID IN (" & String.Join(",", ids.DefaultIfEmpty(-1)) & ")")
        Return String.Join(",", ledgers.Select().Select(Function(l) CInt(l("ID"))).DefaultIfEmpty(-1))
    End Function

    ''' <summary>The balance of the cash and bank ledgers (debit positive) on the vouchers dated before before, with their opening balances.</summary>
    Public Shared Function GetCashBankBalance(ByVal before As Date) As Decimal
        Return CheckNullDecimal(New DBMisc().ExecuteQueryReturnField("SELECT SUM(CASE WHEN a.DeemedPositive = 1 THEN a.Amount ELSE -a.Amount END) FROM AccountingAllocationsWithOpening a INNER JOIN VouchersWithOpening v ON v.VouchersID = a.VouchersID " &
            "WHERE v.IsCancelled = 0 AND v.IsOptional = 0 AND v.VoucherDate < @p0 AND a.LedgerID IN (" & GetCashBankLedgers() & ")", before))
    End Function

    Private Function DeepCopy() As ParamCashFlow

    End Function


    Private Function Display() As ParamCashFlow()

    End Function

    Private Sub WeekDate()

    End Sub


    ''' <summary>
    ''' The cash flow of the options' period: the lines of the vouchers that move cash or a bank
    ''' account, on the other ledgers: a credit brought cash in (Left, "Inflow"), a debit took it out
    ''' (Right, "Outflow"); a row per group of those ledgers, with the ledgers as child rows. Moves
    ''' between cash and bank accounts are in neither.
    ''' </summary>
    Private Function DataGenerate(ByVal options As ParamCashFlow) As Data
        Dim data As New Data With {.Left = New Column("Inflow"), .Right = New Column("Outflow")}
        Dim cash As String = GetCashBankLedgers()
        Dim dt As DataTable = New DBMisc().GetDataTableSQL(
            "SELECT g.GroupID, g.Name AS GroupName, l.Name, SUM(CASE WHEN a.DeemedPositive = 0 THEN a.Amount ELSE 0 END) AS Inflow, SUM(CASE WHEN a.DeemedPositive = 1 THEN a.Amount ELSE 0 END) AS Outflow " &
            "FROM AccountingAllocations a INNER JOIN Vouchers v ON v.VouchersID = a.VouchersID INNER JOIN LEDGER l ON l.ID = a.LedgerID INNER JOIN [Group] g ON g.GroupID = l.ParentID " &
            "WHERE v.IsCancelled = 0 AND v.IsOptional = 0 AND v.VoucherDate >= @p0 AND v.VoucherDate <= @p1 AND a.LedgerID NOT IN (" & cash & ") " &
            "AND EXISTS (SELECT 1 FROM AccountingAllocations c WHERE c.VouchersID = a.VouchersID AND c.LedgerID IN (" & cash & ")) " &
            "GROUP BY g.GroupID, g.Name, l.Name ORDER BY g.Name, l.Name", options.StartDate, options.EndDate)
        For Each r As DataRow In dt.Rows
            For Each side As Column In {data.Left, data.Right}
                Dim amount As Decimal = CDec(r(If(side Is data.Left, "Inflow", "Outflow")))
                If amount = 0 Then Continue For
                Dim group As Row = side.Rows.Cast(Of Row)().FirstOrDefault(Function(x) x.ID = r("GroupID").ToString())
                If group Is Nothing Then
                    group = New Row With {.ID = r("GroupID").ToString(), .Name = r("GroupName").ToString(), .Nature = side.columnName, .bShowInLeftColumn = side Is data.Left, .Expandable = True, .Rows = New RowCollection}
                    side.Rows.Add(group)
                End If
                group.Rows.Add(New Row With {.Name = r("Name").ToString(), .Amount = amount})
                group.Amount += amount
                side.Total += amount
            Next
        Next
        data.Nett = data.Left.Total - data.Right.Total
        Return data
    End Function

    Protected Overrides Sub Merge(ByVal data As Data)
    End Sub

End Class
