' Shows manufacturing order rows from the query with window ID Z00011 as a grid. Section and
' SummaryItems return Nothing, and the base's empty DeleteSelectedItem is kept, so deleting a row
' here removes no voucher.
Imports BELMEVEL.Reports

<ReportAddInAttribute("Manufacturing Order", "", "SmartList", "Vouchers", "EDF7D0C1-78A8-4fe2-AD15-6CB6E7305A1A", "1", "Valnerex")> _
Public Class ManufacturingOrder
    Inherits BaseSmartListItem

    Public Sub New()
        MyBase.New("Z00011")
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
    ''' Nothing makes ShowFooters False, so the grid has no footer totals.
    ''' </summary>
    Overrides ReadOnly Property SummaryItems() As System.Collections.Generic.List(Of BELMEVEL.Reports.SummaryItem)
        Get
            Return Nothing
        End Get
    End Property
End Class
