' Shows today's sales transaction rows from the query with window ID Z00030 as a grid. Section and
' SummaryItems return Nothing, and no delete action is added.
Imports BELMEVEL.Reports

<ReportAddInAttribute("Today's Sales Transactions", "", "SmartList", "Reports", "6ca3758e-7228-43a2-ba6d-a326d4dadffb", "1", "Valnerex")> _
Public Class SalesTransactions
    Inherits BaseSmartListItem

    Public Sub New()
        MyBase.New("Z00030")
    End Sub

    Public Overrides Function Name() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.Title
    End Function

    Protected Function getSortedColumns() As System.Collections.Generic.List(Of Reports.SortInfo)
        Return Nothing
    End Function

    Overrides ReadOnly Property SortedColumns() As System.Collections.Generic.List(Of BELMEVEL.Reports.SortInfo)
        Get
            Return getSortedColumns()
        End Get
    End Property

    Public Overrides Function Section() As String
        Return Nothing
    End Function

    Public Overrides Function UniqueIdentifier() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.ID
    End Function

    ''' <summary>
    ''' Nothing makes the base ShowFooters return False, so no footer totals appear under the grid.
    ''' </summary>
    Overrides ReadOnly Property SummaryItems() As System.Collections.Generic.List(Of BELMEVEL.Reports.SummaryItem)
        Get
            Return Nothing
        End Get
    End Property
End Class
