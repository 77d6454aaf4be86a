' Lists compound units from the query with window ID Z00060. The base class turns that ID into SQL
' through GridDataProvider and runs it against the company database.
Imports BELMEVEL.Reports
<ReportAddInAttribute("Compound Units", "", "SmartList", "Masters", "ea036d87-3380-4a12-9fba-4b94c214e580", "1", "Valnerex")> _
Public Class CompoundUnits
    Inherits BaseSmartListItem
    Public Sub New()
        MyBase.New("Z00060")
    End Sub
    Public Overrides Function Name() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.Title
    End Function
    ''' <summary>
    ''' Nothing leaves every column layout with no sort direction.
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
