Imports BELMEVEL.Reports
''' <summary>
''' Filed under Masters. The GUID fixes the groups list's identity and must stay unique.
''' </summary>
<ReportAddInAttribute("Groups", "", "SmartList", "Masters", "26adf0fd-29dd-4aa2-b791-b3e801a6c112", "1", "Valnerex")> _
Public Class Group
    Inherits BaseSmartListItem
    Public Sub New()
        MyBase.New("Z00130")
    End Sub
    Public Overrides Function Name() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.Title
    End Function
    Protected Function getSortedColumns() As System.Collections.Generic.List(Of Reports.SortInfo)
        Return Nothing
    End Function

    ''' <summary>
    ''' This returns getSortedColumns, currently Nothing, so the groups list has no sort order.
    ''' </summary>
    Overrides ReadOnly Property SortedColumns() As System.Collections.Generic.List(Of BELMEVEL.Reports.SortInfo)
        Get
            Return getSortedColumns()
        End Get
    End Property
    Public Overrides Function UniqueIdentifier() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.ID
    End Function
End Class
