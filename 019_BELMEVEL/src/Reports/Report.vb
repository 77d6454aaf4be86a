Imports System
Imports System.Collections.Generic

Namespace Reports
    ''' <summary>
    ''' What every smart-list report supplies: its name, identifier and section, its columns, sort,
    ''' summaries and data, its views, and drill-down on a row.
    ''' </summary>
    Public Interface Report
        Function Name() As String
        Function UniqueIdentifier() As String
        Function Section() As String
        Property ActiveView() As String
        Property VisibleColumns() As List(Of String)
        ''' <summary>
        ''' ReadOnly only stops callers from replacing the List. Whether edits to its contents take
        ''' effect depends on the implementer.
        ''' </summary>
        ReadOnly Property SortedColumns() As List(Of SortInfo)
        ReadOnly Property SummaryItems() As List(Of SummaryItem)
        Sub DrillDown(ByVal dr As DataRow)
        ReadOnly Property DataSet() As DataSet
        Function GetViewsList() As IList
    End Interface
End Namespace
