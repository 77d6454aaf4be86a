' Shows commission sales transaction rows from the query with window ID Z00031 as a grid. Section
' and SummaryItems return Nothing, and the base's empty DeleteSelectedItem is kept.
Imports BELMEVEL.Reports

<ReportAddInAttribute("Commission Sales Transaction", "", "SmartList", "Commission", "5F2666F4-D2F3-4e8d-BA78-DFA98886E317", "1", "Valnerex")> _
Public Class CommissionSalesTransaction
    Inherits BaseSmartListItem

    Public Sub New()
        MyBase.New("Z00031")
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
    ''' Nothing here makes the base ShowFooters return False, so the grid has no footer totals.
    ''' </summary>
    Overrides ReadOnly Property SummaryItems() As System.Collections.Generic.List(Of BELMEVEL.Reports.SummaryItem)
        Get
            Return Nothing
        End Get
    End Property
End Class
