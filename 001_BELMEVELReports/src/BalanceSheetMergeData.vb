' Builds a balance sheet as at a chosen date from the group, ledger and voucher tables, and keeps
' the display options used for it. DoWork passes DisplayOptions to DataGenerate. DataGenerate sums
' each ledger's signed amounts, climbs the group tree to each ledger's primary group, and files
' the ledger under a liability or asset group row. It then adds the profit and loss figure taken
' from ParamProfitLoss.DisplayPL. The options array is assigned by DoDisplay or
' UpdateDisplayOptions and must not be Nothing when ResetDisplayOptions or GetDisplayOptions walk
' it.
Imports BELMEVEL.Reports.Collection
Imports BELMEVEL.Reports.Collection.BalanceSheet
Imports BELMEVEL.Reports.DoubleEntry


<Serializable()> Public Class BalanceSheetMergeData
    Inherits BaseMergeData

    Private options As ParamBalanceSheet()
    Private mDisplayOptions As ParamBalanceSheet


    Public Property DisplayOptions() As ParamBalanceSheet
        Get
            Return mDisplayOptions
        End Get
        Set(ByVal Value As ParamBalanceSheet)
            mDisplayOptions = Value
        End Set
    End Property


    Public Sub RemoveColumn(ByVal columnid As String)
    End Sub

    Public Function GetDisplayOptions() As ParamBalanceSheet()
        GetDisplayOptions = options
        ResetDisplayOptions()
    End Function

    Public Sub ResetDisplayOptions()
        Dim i As Integer

        For i = 0 To options.Length - 1
            options(i).Reset()
        Next i

    End Sub

    Private Function DeepCopy() As ParamBalanceSheet

    End Function


    Public Sub UpdateDisplayOptions()

        Dim i As Integer

        ' Replaces DisplayOptions with a fresh ParamBalanceSheet, so options set earlier through
        ' the property are dropped before DoWork reads them.
        DisplayOptions = New ParamBalanceSheet

        'Add the Columns
        ReDim Preserve options(0)

        ' ReDim Preserve leaves a one-element array, keeping the first old element if there was
        ' one, and that slot is then overwritten.
        options(0) = DeepCopy()

    End Sub


    Public Overrides Sub AddColumn(ByVal startDate As Date, ByVal endDate As Date, ByVal companyKey As Integer)


    End Sub


    Public Sub DoDisplay()

        options = Display()

    End Sub


    ''' <summary>The balance sheet of DisplayOptions (DataGenerate).</summary>
    Public Function DoWork() As Data
        Return DataGenerate(DisplayOptions)
    End Function


    Public Sub GenarateMergeData()

    End Sub


    Private Function Display() As ParamBalanceSheet()

    End Function

    'Sets all the dates in the Display Options array
    Public Sub WeekDate(ByVal options As ParamBalanceSheet())

    End Sub

    ''' <summary>
    ''' The balance sheet as at options.EndDate: Left holds the liabilities (primary groups of Nature 4)
    ''' and the profit and loss account (income less expenses of the vouchers up to that date; a loss
    ''' goes to the assets unless ShowAsLiability), Right the assets (Nature 1); each group row has its
    ''' closing balance (credit for a liability, debit for an asset) and its ledgers as child rows.
    ''' </summary>
    Private Function DataGenerate(ByVal options As ParamBalanceSheet) As Data
        Dim data As New Data With {.Left = New Column("Liabilities"), .Right = New Column("Assets")}
        Dim groups As DataTable = New DBMisc().GetDataTableSQL("SELECT GroupID, ParentID, Name, Nature FROM [Group]")
        ' Looks up a group row by ID. Val(id & "") turns a null or blank ID into 0, so a missing
        ' parent searches for GroupID 0 instead of throwing.
        Dim root As Func(Of Object, DataRow) = Function(id) groups.Select("GroupID = " & Val(id & "")).FirstOrDefault()
        ' Sums each ledger's lines, debit positive, over the non-cancelled, non-optional vouchers
        ' dated up to EndDate, opening entries included. It gives one row per parent and ledger
        ' name, in name order, so child rows come out alphabetical within each group.
        Dim dt As DataTable = New DBMisc().GetDataTableSQL(
            "SELECT l.ParentID, l.Name, SUM(CASE WHEN a.DeemedPositive = 1 THEN a.Amount ELSE -a.Amount END) AS Amount " &
            "FROM AccountingAllocationsWithOpening a INNER JOIN VouchersWithOpening v ON v.VouchersID = a.VouchersID INNER JOIN LEDGER l ON l.ID = a.LedgerID " &
            "WHERE v.IsCancelled = 0 AND v.IsOptional = 0 AND v.VoucherDate <= @p0 GROUP BY l.ParentID, l.Name ORDER BY l.Name", options.EndDate)
        For Each r As DataRow In dt.Rows
            Dim g As DataRow = root(r("ParentID"))
            ' Climbs to the primary group, the ancestor whose ParentID is 0, and stops at Nothing
            ' if a parent ID has no group row.
            While g IsNot Nothing AndAlso CInt(g("ParentID")) <> 0
                g = root(g("ParentID"))
            End While
            ' Ledgers whose primary group is missing, has no Nature, or has a Nature other than 1
            ' or 4 appear on neither side.
            If g Is Nothing OrElse IsDBNull(g("Nature")) OrElse (CInt(g("Nature")) <> 1 AndAlso CInt(g("Nature")) <> 4) Then Continue For
            Dim side As Column = If(CInt(g("Nature")) = 4, data.Left, data.Right)
            ' Liabilities are credit balances, so the debit-positive sum is negated: a ledger
            ' whose credits sum to -500 shows 500 on the left.
            Dim amount As Decimal = If(side Is data.Left, -1D, 1D) * CDec(r("Amount"))
            Dim group As Row = side.Rows.Cast(Of Row)().FirstOrDefault(Function(x) x.ID = g("GroupID").ToString())
            If group Is Nothing Then
                ' PositionIndex takes the GroupID, so the sort below orders group rows by ID.
                group = New Row With {.ID = g("GroupID").ToString(), .PositionIndex = CInt(g("GroupID")), .Name = g("Name").ToString(), .Nature = side.columnName, .bShowInLeftColumn = side Is data.Left, .Expandable = True, .Rows = New RowCollection}
                side.Rows.Add(group)
            End If
            group.Rows.Add(New Row With {.Name = r("Name").ToString(), .Amount = amount})
            group.Amount += amount
            side.Total += amount
        Next
        For Each side As Column In {data.Left, data.Right}
            side.Rows.Sort(Function(a, b) CType(a, Row).PositionIndex.CompareTo(CType(b, Row).PositionIndex))
        Next
        ' Asks for profit and loss from a fixed early start through EndDate, so it covers every
        ' voucher up to the balance sheet date.
        Dim pl As Data = ParamProfitLoss.DisplayPL(New ParamProfitLoss With {.StartDate = New Date(1900, 1, 1), .EndDate = options.EndDate})
        ' Rows shown in the left column count negative: left rows of 800 and right rows of 1000
        ' give Nett 200.
        data.Nett = pl.Rows.Cast(Of Row)().Sum(Function(x) If(x.bShowInLeftColumn, -x.Amount, x.Amount))
        If data.Nett <> 0 Then
            ' A profit goes on the left. A loss goes on the right unless ShowAsLiability keeps it
            ' on the left.
            Dim plSide As Column = If(data.Nett > 0 OrElse options.ShowAsLiability, data.Left, data.Right)
            ' Left takes Nett as is and right takes its negation: a Nett of -300 shows 300 among
            ' the assets, or -300 among the liabilities with ShowAsLiability.
            Dim amount As Decimal = If(plSide Is data.Left, data.Nett, -data.Nett)
            plSide.Rows.Add(New Row With {.Name = "Profit & Loss A/c", .Nature = plSide.columnName, .bShowInLeftColumn = plSide Is data.Left, .Amount = amount, .Rows = New RowCollection})
            plSide.Total += amount
        End If
        Return data
    End Function

    Protected Overloads Overrides Sub Merge(ByVal data As Data)
    End Sub

End Class
