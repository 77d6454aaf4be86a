' Shows item-wise commission rows from the query with window ID Z00032 as a grid. Section and
' SummaryItems are overridden only to return Nothing, so the list has no section of its own and
' ShowFooters is False.
Imports BELMEVEL.Reports

<ReportAddInAttribute("Commission Itemwise", "", "SmartList", "Commission", "718A772D-8203-44a3-A4B1-5DED56BCFF7C", "1", "Valnerex")> _
Public Class CommissionItemWise
    Inherits BaseSmartListItem

    Public Sub New()
        MyBase.New("Z00032")
    End Sub

    Public Overrides Function Name() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.Title
    End Function

    Protected Function getSortedColumns() As System.Collections.Generic.List(Of Reports.SortInfo)
        Return Nothing
    End Function

    ''' <summary>
    ''' With no sorted columns, BuildColumnLayouts gives each visible column a layout with no sort
    ''' direction or index.
    ''' </summary>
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

    Overrides ReadOnly Property SummaryItems() As System.Collections.Generic.List(Of BELMEVEL.Reports.SummaryItem)
        Get
            Return Nothing
        End Get
    End Property
End Class
