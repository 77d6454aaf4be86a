' Checks, without a database, how SmartListViews finds list add-ins by title, returns a saved list
' instance again, and starts its enum at Default, and how PurchaseOrderAnalysis names itself. A
' private BaseSmartListItem subclass with fixed visible and sorted columns shows how ColumnLayouts
' turns those two lists into per-column positions and sort settings.
Imports BELMEVEL.Reports
Imports BELMEVEL.SmartList

''' <summary>
''' The smart-list viewer's views are the list add-ins, by title; a saved list is the one
''' loaded again.
''' </summary>
Public Class SmartListViewsTests
    <Fact>
    Public Sub ViewNamesAreTheListTitlesAndLoadViewCreatesThatList()
        ' getViewNames returns a DataSet whose first table lists the titles in its ViewName
        ' column.
        Dim names = SmartListViews.getViewNames().Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("ViewName"))).ToList()
        Assert.Contains("Brands", names)
        Assert.Contains("Purchase Order Analysis", names)
        Assert.DoesNotContain("Agent's Commission", names)
        Assert.IsType(Of Brand)(SmartListViews.loadView("Brands"))
        ' An unknown title gives Nothing rather than throwing.
        Assert.Null(SmartListViews.loadView("No such list"))
    End Sub

    <Fact>
    Public Sub SavedListIsLoadedAgain()
        Dim saved = SmartListViews.loadView("Godowns")
        SmartListViews.SaveSmartList(saved)
        ' After SaveSmartList the same instance is returned for that title; an unsaved title
        ' builds a new instance on each call, as the Groups check shows.
        Assert.Same(saved, SmartListViews.loadView("Godowns"))
        Assert.NotSame(SmartListViews.loadView("Groups"), SmartListViews.loadView("Groups"))
    End Sub

    <Fact>
    Public Sub ANewViewKindIsDefault()
        Dim v As SmartListViews
        ' An enum variable that is never assigned holds zero, which must equal Default.
        Assert.True(v = SmartListViews.Default)
        Assert.True(v <> SmartListViews.Grid)
    End Sub

    <Fact>
    Public Sub PurchaseOrderAnalysisNamesItselfFromItsAddIn()
        Dim r As New PurchaseOrderAnalysis
        Assert.Equal("Purchase Order Analysis", r.Name())
        Assert.Equal("Custom", r.Section())
        Assert.Equal("5B99EB8A-FDA0-4465-92A1-66E71A64F4FE", r.UniqueIdentifier())
    End Sub

    ''' <summary>
    ''' A list whose columns and sort are given.
    ''' </summary>
    Private Class SortedList
        Inherits BaseSmartListItem
        Public Overrides Function Name() As String
            Return "Sorted"
        End Function
        Public Overrides Function UniqueIdentifier() As String
            Return "S"
        End Function
        ''' <summary>
        ''' The setter discards its value, and the getter builds a new list on each read.
        ''' </summary>
        Public Overrides Property VisibleColumns As List(Of String)
            Get
                Return New List(Of String) From {"Name", "Date", "Amount"}
            End Get
            Set(ByVal value As List(Of String))
            End Set
        End Property
        Public Overrides ReadOnly Property SortedColumns As List(Of SortInfo)
            Get
                ' Amount sorts first and descending; Name sorts second with no order given.
                Return New List(Of SortInfo) From {New SortInfo(ColumnSortOrder.Descending, "Amount"), New SortInfo("Name")}
            End Get
        End Property
    End Class

    <Fact>
    Public Sub ColumnLayoutsFollowTheVisibleColumnsAndTheirSort()
        Dim layouts = New SortedList().ColumnLayouts
        Assert.Equal({"Name", "Date", "Amount"}, layouts.Select(Function(l) l.ColumnName).ToArray())
        ' VisibleIndex follows the order of the visible columns, 0 to 2.
        Assert.Equal({0, 1, 2}, layouts.Select(Function(l) l.VisibleIndex).ToArray())
        Assert.Equal(ColumnSortOrder.Ascending, layouts(0).SortOrderEnum)
        ' Sort position is taken from each column's place in SortedColumns: Name gets 1 with the
        ' default ascending order, Date gets no sort and -1, and Amount gets 0, descending.
        Assert.Equal(1, layouts(0).SortIndex)
        Assert.Equal(ColumnSortOrder.None, layouts(1).SortOrderEnum)
        Assert.Equal(-1, layouts(1).SortIndex)
        Assert.Equal(ColumnSortOrder.Descending, layouts(2).SortOrderEnum)
        Assert.Equal(0, layouts(2).SortIndex)
    End Sub
End Class
