Imports Microsoft.VisualBasic
Imports System
Imports ADODB

''' <summary>
''' Serializable covers every instance field, so any field added here must be of a serializable
''' type or be marked NonSerialized.
''' </summary>
<Serializable()> Public Class FundFlowData
    Implements IReportData

    Public DisplayOptions As ParamFundFlow
    Private ColumnId As String

    Private data As Collection.BalanceSheet.Data
    Private cNett As Decimal
    <NonSerialized()> Private rsGroup As ADODB.Recordset
    <NonSerialized()> Private rsOpenBal As ADODB.Recordset
    'For Forex
    'Variables are used
    <NonSerialized()> Private rsForex, rsOpForex, rsLedgerForex As ADODB.Recordset
    ' Added dec 01 2011 for faster Process
    <NonSerialized()> Private rsIndex As ADODB.Recordset
    ''' <summary>
    ''' Hashtable keys are unique. Add with a key already present throws, while assigning
    ''' through the indexer replaces the old value.
    ''' </summary>
    Private dicFlow As System.Collections.Hashtable
    Private dicOpBal As System.Collections.Hashtable
    ' This is added for maintain the stok of closing to opsing
    Private dicStock As System.Collections.Hashtable
    Private lAutoColGroup As Integer
    Private cTotalSource As Decimal
    Private cTotalApplication As Decimal
    Private cForexGainLoss As Decimal
    Private cSalesBillsPending As Decimal
    Private cPurchaseBillsPending As Decimal
    Private cSalesClear As Decimal
    Private cPurchaseClear As Decimal
    Private cOpeningStock As Decimal
    Private cClosingStock As Decimal

    ''' <summary>
    ''' The fund flow of the options' period (a BalanceSheet.Data): Left the sources of funds, Right
    ''' their application, each a row per primary group of assets or liabilities outside the working
    ''' capital whose balance moved (a liability that grew or an asset that shrank is a source), with
    ''' the ledgers that moved as child rows; the nett profit of the period is a source (a loss an
    ''' application), and the growth of the working capital (current assets less current
    ''' liabilities; WorkingCapitalRows: its opening and closing) an application (its fall a source).
    ''' </summary>
    Public Function GetData() Implements IReportData.GetData
        data = New Collection.BalanceSheet.Data With {.Left = New Collection.BalanceSheet.Column("Sources of Funds"), .Right = New Collection.BalanceSheet.Column("Application of Funds"), .WorkingCapitalRows = New Collection.BalanceSheet.WorkingCapitalRowCollection}
        FillSources()
        FillApplications()
        PutGrandTotal(cTotalSource, cTotalApplication)
        Return data
    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
            Return DisplayOptions
        End Get
        Set(ByVal Value As Object)
            DisplayOptions = CType(Value, ParamFundFlow)
        End Set
    End Property

    ''' <summary>
    ''' There is no As clause on the return, so the result is typed Object.
    ''' </summary>
    Private Function Multicurrency(ByVal Multipler As Decimal)
    End Function

    Private Sub PopulatePositionIndex(ByRef rows As Collection.BalanceSheet.RowCollection)
    End Sub

    Private Sub SetColGroupIDTotal(ByRef cols As Collection.BalanceSheet.ColGroupCollection)
    End Sub

    Private Function getPositionIndex(ByVal id As String) As Integer
    End Function

    Private Sub ShowGrid()
    End Sub

    ''' <summary>
    ''' The groups' movements (FillData) and the nett profit of the period as a source (a loss as an application).
    ''' </summary>
    Private Sub FillSources()
        GetGroupDetail()
        cTotalSource = FillData(True, data.Left)
        cNett = ParamProfitLoss.DisplayPL(New ParamProfitLoss With {.StartDate = DisplayOptions.StartDate, .EndDate = DisplayOptions.EndDate}).Rows.Cast(Of Collection.BalanceSheet.Row)().Sum(Function(x) If(x.bShowInLeftColumn, -x.Amount, x.Amount))
        If cNett <> 0 Then
            Dim side As Collection.BalanceSheet.Column = If(cNett > 0, data.Left, data.Right)
            side.Rows.Add(New Collection.BalanceSheet.Row With {.Name = If(cNett > 0, "Nett Profit", "Nett Loss"), .Amount = Math.Abs(cNett), .Rows = New Collection.BalanceSheet.RowCollection})
            If cNett > 0 Then cTotalSource += cNett Else cTotalApplication += -cNett
        End If
    End Sub

    ''' <summary>
    ''' IsInflow is ByRef, so the callee can change the caller's flag.
    ''' Puts into column the groups outside the working capital whose movement (dicFlow) brought funds
    ''' in (IsInflow: a liability grew or an asset shrank) or took them out, with their ledgers; returns their total.
    ''' </summary>
    Private Function FillData(ByRef IsInflow As Boolean, ByVal column As Collection.BalanceSheet.Column) As Decimal
        Dim total As Decimal
        For Each g As Collection.BalanceSheet.Row In dicFlow.Values
            Dim inflow As Boolean = g.Amount > 0
            If inflow <> IsInflow OrElse g.Amount = 0 Then Continue For
            Dim row As New Collection.BalanceSheet.Row With {.ID = g.ID, .PositionIndex = g.PositionIndex, .Name = g.Name, .Amount = Math.Abs(g.Amount), .Rows = New Collection.BalanceSheet.RowCollection}
            For Each l As Collection.BalanceSheet.Row In g.Rows
                If l.Amount <> 0 Then row.Rows.Add(New Collection.BalanceSheet.Row With {.Name = l.Name, .Amount = If(inflow, l.Amount, -l.Amount)})
            Next
            column.Rows.Add(row)
            total += row.Amount
        Next
        column.Rows.Sort(Function(a, b) CType(a, Collection.BalanceSheet.Row).PositionIndex.CompareTo(CType(b, Collection.BalanceSheet.Row).PositionIndex))
        Return total
    End Function

    ''' <summary>
    ''' The groups that took funds out, and the working capital's change (FillWorkingCapital).
    ''' </summary>
    Private Sub FillApplications()
        cTotalApplication += FillData(False, data.Right)
        FillWorkingCapital(data)
    End Sub

    ''' <summary>
    ''' These parameters share the names of the total fields and hide them inside the method.
    ''' Only an assignment to cTotalApplication reaches the caller, because it alone is ByRef.
    ''' The sides' totals, the nett profit, and the gross (the sources).
    ''' </summary>
    Private Sub PutGrandTotal(ByVal cTotalSource As Decimal, ByRef cTotalApplication As Decimal)
        data.Left.Total = cTotalSource
        data.Right.Total = cTotalApplication
        data.Nett = cNett
        data.Gross = cTotalSource
    End Sub

    Private Sub PutPercent()
    End Sub

    Private Sub CalculatePercentage(ByRef col As Collection.BalanceSheet.Column, ByVal cTotal As Decimal)
    End Sub

    Private Sub CalculatePercentageWc(ByVal cTotal As Decimal)
    End Sub

    ''' <summary>
    ''' The working capital (current assets less current liabilities) at the start and at the end of
    ''' the period (dicOpBal: the opening, dicStock: the closing of each of the two groups) into
    ''' WorkingCapitalRows; its growth is an application of funds, its fall a source.
    ''' </summary>
    Private Sub FillWorkingCapital(ByVal data As Collection.BalanceSheet.Data)
        Dim opening As Decimal = 0, closing As Decimal = 0
        For Each key As Integer In {CInt(Group.ePositonIndex.CurrentAssets), CInt(Group.ePositonIndex.CurrentLiabilities)}
            Dim sign As Decimal = If(key = Group.ePositonIndex.CurrentAssets, 1D, -1D)
            opening += sign * CDec(If(dicOpBal(key), 0D))
            closing += sign * CDec(If(dicStock(key), 0D))
        Next
        data.WorkingCapitalRows.Add(New Collection.BalanceSheet.WorkingCapitalRow With {.Name = "Opening", .Amount = opening})
        data.WorkingCapitalRows.Add(New Collection.BalanceSheet.WorkingCapitalRow With {.Name = "Closing", .Amount = closing})
        If closing = opening Then Return
        Dim side As Collection.BalanceSheet.Column = If(closing > opening, data.Right, data.Left)
        side.Rows.Add(New Collection.BalanceSheet.Row With {.Name = If(closing > opening, "Increase in Working Capital", "Decrease in Working Capital"), .Amount = Math.Abs(closing - opening), .Rows = New Collection.BalanceSheet.RowCollection})
        If closing > opening Then cTotalApplication += closing - opening Else cTotalSource += opening - closing
    End Sub

    Public Function GetOpeningBalance(ByVal sDateSql As String) As Object
    End Function

    Private Sub GetTotalAmount()
    End Sub

    ''' <summary>
    ''' Each ledger's balance (debit positive) before the period and at its end, by its primary
    ''' group of assets (Nature 1) or liabilities (4): the movement of the groups outside the working
    ''' capital into dicFlow (a Row each, positive when it brought funds in, the ledgers as child
    ''' rows), the opening and closing of current assets and liabilities (credit positive for the
    ''' liabilities) into dicOpBal and dicStock.
    ''' </summary>
    Private Function GetGroupDetail() As ADODB.Recordset
        dicFlow = New System.Collections.Hashtable
        dicOpBal = New System.Collections.Hashtable
        dicStock = New System.Collections.Hashtable
        Dim groups As System.Data.DataTable = New DBMisc().GetDataTableSQL("SELECT GroupID, ParentID, Name, Nature FROM [Group]")
        Dim dt As System.Data.DataTable = New DBMisc().GetDataTableSQL(
            "SELECT l.ParentID, l.Name, SUM(CASE WHEN v.VoucherDate < @p0 THEN (CASE WHEN a.DeemedPositive = 1 THEN a.Amount ELSE -a.Amount END) ELSE 0 END) AS Opening, " &
            "SUM(CASE WHEN a.DeemedPositive = 1 THEN a.Amount ELSE -a.Amount END) AS Closing " &
            "FROM AccountingAllocationsWithOpening a INNER JOIN VouchersWithOpening v ON v.VouchersID = a.VouchersID INNER JOIN LEDGER l ON l.ID = a.LedgerID " &
            "WHERE v.IsCancelled = 0 AND v.IsOptional = 0 AND v.VoucherDate <= @p1 GROUP BY l.ParentID, l.Name ORDER BY l.Name", DisplayOptions.StartDate, DisplayOptions.EndDate)
        For Each r As System.Data.DataRow In dt.Rows
            Dim g As System.Data.DataRow = groups.Select("GroupID = " & Val(r("ParentID") & "")).FirstOrDefault()
            While g IsNot Nothing AndAlso CInt(g("ParentID")) <> 0
                g = groups.Select("GroupID = " & CInt(g("ParentID"))).FirstOrDefault()
            End While
            If g Is Nothing OrElse IsDBNull(g("Nature")) OrElse (CInt(g("Nature")) <> 1 AndAlso CInt(g("Nature")) <> 4) Then Continue For
            Dim id As Integer = CInt(g("GroupID"))
            If id = Group.ePositonIndex.CurrentAssets OrElse id = Group.ePositonIndex.CurrentLiabilities Then
                Dim sign As Decimal = If(id = Group.ePositonIndex.CurrentAssets, 1D, -1D)
                dicOpBal(id) = CDec(If(dicOpBal(id), 0D)) + sign * CDec(r("Opening"))
                dicStock(id) = CDec(If(dicStock(id), 0D)) + sign * CDec(r("Closing"))
                Continue For
            End If
            If Not dicFlow.ContainsKey(id) Then dicFlow(id) = New Collection.BalanceSheet.Row With {.ID = id.ToString(), .PositionIndex = id, .Name = g("Name").ToString(), .Rows = New Collection.BalanceSheet.RowCollection}
            Dim movement As Decimal = CDec(r("Opening")) - CDec(r("Closing"))
            Dim row As Collection.BalanceSheet.Row = CType(dicFlow(id), Collection.BalanceSheet.Row)
            row.Rows.Add(New Collection.BalanceSheet.Row With {.Name = r("Name").ToString(), .Amount = movement})
            row.Amount += movement
        Next
        Return Nothing
    End Function


End Class
