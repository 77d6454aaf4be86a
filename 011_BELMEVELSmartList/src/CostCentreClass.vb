' Lists cost-centre classes from the query with window ID Z00080 and lets a row be deleted by its
' CostCentreClass record.
Imports BELMEVEL.Reports
<ReportAddInAttribute("Cost Centre Class", "", "SmartList", "Masters", "0a887700-9103-4d6a-9e00-0bb7428d713f", "1", "Valnerex")> _
Public Class CostCentreClass
    Inherits BaseSmartListItem
    Public Sub New()
        MyBase.New("Z00080")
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
    ''' <summary>
    ''' Deletes the row's cost-centre class, kept for Restore Deleted Data.
    ''' </summary>
    Public Overrides Sub DeleteSelectedItem(ByVal dr As DataRow)
        ' Unlike the lists that key on Symbol, this one matches the row's ID column against
        ' CostCentreClassID and uses Symbol only in the label, so the query has to return both
        ' columns.
        frmSmartList.DeleteAndKeep("CostCentreClass", "CostCentreClassID", dr("ID"), Name() & ": " & dr("Symbol").ToString())
    End Sub
    Public Overrides Function UniqueIdentifier() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.ID
    End Function
End Class
