''' <summary>
''' The grouping engine as stock valuation uses it: stock lines grouped by item and godown, with
''' quantities and values summed per group.
''' </summary>
Public Class EngineTests

    ''' <summary>
    ''' A DataTable as the engine reads it: its rows, their views for filtering, and the view
    ''' kept as the record.
    ''' </summary>
    Private Class TableSource
        Implements IEnumerable, IPropertyList, IProperty
        ''' <summary>
        ''' The table is wrapped, not copied, so rows added later are seen by the next Generate.
        ''' </summary>
        Private ReadOnly mTable As DataTable
        Public Sub New(ByVal table As DataTable)
            mTable = table
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            ' Enumeration yields the DataRow objects themselves.
            Return mTable.Rows.GetEnumerator()
        End Function
        Public ReadOnly Property List() As IList Implements IPropertyList.List
            Get
                ' List returns the DefaultView, whose items are DataRowView objects, unlike the
                ' DataRow objects the enumerator yields.
                Return mTable.DefaultView
            End Get
        End Property
        Public Function GetValue(ByVal row As Object) As Object Implements IProperty.GetValue
            ' Returns what it is given, so the record the engine keeps is the very object it
            ' passed in.
            Return row
        End Function
    End Class

    ''' <summary>
    ''' Bolt has three lines (two at Main, one at Store) and Nut one; Bolt's quantities make 1.5 +
    ''' 1.5 + 2 = 5 and its values 15.25 + 15.25 + 20 = 50.50.
    ''' </summary>
    Private Shared Function StockLines() As DataTable
        Dim t As New DataTable
        t.Columns.Add("Item", GetType(String))
        t.Columns.Add("Godown", GetType(String))
        t.Columns.Add("Qty", GetType(Decimal))
        t.Columns.Add("Value", GetType(Decimal))
        t.Rows.Add("Bolt", "Main", 1.5D, 15.25D)
        t.Rows.Add("Nut", "Main", 4D, 8D)
        ' Differs from the first row only in its godown, so grouping by item alone puts the two
        ' together.
        t.Rows.Add("Bolt", "Store", 1.5D, 15.25D)
        t.Rows.Add("Bolt", "Main", 2D, 20D)
        Return t
    End Function

    ''' <summary>
    ''' Group columns nest in the order given. The summaries are added in a fixed order and the
    ''' tests read them by index: 0 sums Qty, 1 sums Value, 2 counts lines on the Qty column.
    ''' </summary>
    Private Shared Function NewEngine(ByVal t As DataTable, ByVal ParamArray groupBy() As String) As Engine
        Dim e As New Engine
        e.DataSource = New TableSource(t)
        e.GroupBy.AddRange(groupBy)
        e.Summaries.Add("Qty", "Qty", AddressOf SumSummary.CreateSummaryDelegate)
        e.Summaries.Add("Value", "Value", AddressOf SumSummary.CreateSummaryDelegate)
        e.Summaries.Add("Lines", "Qty", AddressOf CountSummary.CreateSummaryDelegate)
        Return e
    End Function

    Private Shared Function Group(ByVal groups As GroupRowCollection, ByVal name As String) As GroupRow
        ' Single fails when the name is missing or occurs twice, so a duplicated group also fails
        ' the test.
        Return groups.Single(Function(g) g.Name = name)
    End Function

    <Fact>
    Public Sub GroupsStockLinesByItemAndGodownWithTotals()
        Dim e = NewEngine(StockLines(), "Item", "Godown")
        e.Generate()

        Dim items = e.PrimaryGroup.GroupRowCollection
        Assert.Equal({"Bolt", "Nut"}, items.Select(Function(g) g.Name).ToArray())
        Dim bolt = Group(items, "Bolt")
        ' Each summary is read through ToString and CDec, so the check does not rely on the
        ' summary object's own type.
        Assert.Equal(5D, CDec(bolt.SummaryRow.Summaries(0).SummaryObject.ToString()))
        Assert.Equal("50.50", CDec(bolt.SummaryRow.Summaries(1).SummaryObject.ToString()).ToString("0.00"))
        ' The count summary gives 3 for Bolt's three lines.
        Assert.Equal("3", bolt.SummaryRow.Summaries(2).SummaryObject.ToString())

        Dim main = Group(bolt.GroupRowCollection, "Main")
        ' Main under Bolt holds the first and fourth rows: 1.5 + 2 = 3.5 from two records.
        Assert.Equal(3.5D, CDec(main.SummaryRow.Summaries(0).SummaryObject.ToString()))
        Assert.Equal(2, main.RecordRowCollection.Count)
        Assert.Equal(1.5D, CDec(Group(bolt.GroupRowCollection, "Store").SummaryRow.Summaries(0).SummaryObject.ToString()))
        ' Nut has a single line, so its count is 1.
        Assert.Equal("1", Group(items, "Nut").SummaryRow.Summaries(2).SummaryObject.ToString())
    End Sub

    <Fact>
    Public Sub RecordFiltersLeaveRowsOutOfTheTotals()
        Dim e = NewEngine(StockLines(), "Item", "Godown")
        e.RecordFilters.Add(New RecordFilter("Godown", FilterOperator.Equal, "Main"))
        ' The filters apply together: only Main rows with Qty above 1.5 remain, leaving just
        ' Bolt's row of 2, so Bolt totals 2 and Main is its only godown.
        e.RecordFilters.Add(New RecordFilter("Qty", FilterOperator.GreaterThan, 1.5D))
        e.Generate()

        Dim bolt = Group(e.PrimaryGroup.GroupRowCollection, "Bolt")
        Assert.Equal(2D, CDec(bolt.SummaryRow.Summaries(0).SummaryObject.ToString()))
        Assert.Equal({"Main"}, bolt.GroupRowCollection.Select(Function(g) g.Name).ToArray())
    End Sub

    <Fact>
    Public Sub FilterOfAnotherTypeIsRefused()
        Dim e = NewEngine(StockLines(), "Item")
        ' 2 is an Integer while Qty holds Decimal; Generate throws NotSupportedException instead
        ' of converting it.
        e.RecordFilters.Add(New RecordFilter("Qty", FilterOperator.Equal, 2))
        Assert.Throws(Of NotSupportedException)(Sub() e.Generate())
    End Sub

    <Fact>
    Public Sub GeneratingAgainStartsTheTotalsAfresh()
        Dim t = StockLines()
        Dim e = NewEngine(t, "Item")
        e.Generate()
        ' A Nut row of 1 is added after the first Generate; the expected total is 4 + 1 = 5, not 4
        ' + 4 + 1, so the totals are rebuilt each time rather than added to.
        t.Rows.Add("Nut", "Main", 1D, 2D)
        e.Generate()
        Assert.Equal(5D, CDec(Group(e.PrimaryGroup.GroupRowCollection, "Nut").SummaryRow.Summaries(0).SummaryObject.ToString()))
    End Sub

    <Fact>
    Public Sub DistinctSummaryCountsEachValueOnce()
        Dim e = NewEngine(StockLines(), "Item")
        ' Added fourth, so it is read as Summaries(3); Bolt's three lines lie in two godowns, Main
        ' and Store.
        e.Summaries.Add("Godowns", "Godown", AddressOf DistinctSummary.CreateSummaryDelegate)
        e.Generate()
        Assert.Equal("2", Group(e.PrimaryGroup.GroupRowCollection, "Bolt").SummaryRow.Summaries(3).SummaryObject.ToString())
    End Sub
End Class
