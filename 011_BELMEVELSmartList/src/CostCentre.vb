' Lists cost centres from the query with window ID Z00090. Deleting a row falls through to the
' base's empty DeleteSelectedItem, so no record is removed here.
Imports BELMEVEL.Reports
<ReportAddInAttribute("Cost Centre", "", "SmartList", "Masters", "37a3d345-f90b-48d4-ad6c-6998405c38ef", "1", "Valnerex")> _
Public Class CostCentre
    Inherits BaseSmartListItem
    Public Sub New()
        MyBase.New("Z00090")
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
    Public Overrides Function UniqueIdentifier() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.ID
    End Function
End Class
