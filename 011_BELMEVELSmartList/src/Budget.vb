' Lists budgets from the query with window ID Z00040, which the base class runs each time DataSet
' is read. The base's empty DeleteSelectedItem is kept, so no budget record is removed here.
Imports BELMEVEL.Reports
<ReportAddInAttribute("Budgets", "", "SmartList", "Masters", "b216c3b2-24d2-4c7c-b740-7b150e5cfa89", "1", "Valnerex")> _
Public Class Budget
    Inherits BaseSmartListItem
    Public Sub New()
        MyBase.New("Z00040")
    End Sub
    Public Overrides Function Name() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.Title
    End Function
    ''' <summary>
    ''' Nothing here gives every visible column a layout with no sort direction or sort index.
    ''' </summary>
    Protected Function getSortedColumns() As System.Collections.Generic.List(Of Reports.SortInfo)
        Return Nothing
    End Function

    Overrides ReadOnly Property SortedColumns() As System.Collections.Generic.List(Of BELMEVEL.Reports.SortInfo)
        Get
            Return getSortedColumns()
        End Get
    End Property
    Public Overrides Function UniqueIdentifier() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.ID
    End Function
End Class
