' Lists projects from the query with window ID Z00110 and lets a row be deleted by its Project
' record.
Imports BELMEVEL.Reports
<ReportAddInAttribute("Project", "", "SmartList", "Masters", "992C1F0B-115C-4a54-85AB-AE197C6F9FEC", "1", "Valnerex")> _
Public Class Project
    Inherits BaseSmartListItem
    Public Sub New()
        MyBase.New("Z00110")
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
    ''' Deletes the row's project, kept for Restore Deleted Data.
    ''' </summary>
    Public Overrides Sub DeleteSelectedItem(ByVal dr As DataRow)
        ' Unlike most master lists, which key on Symbol, this one matches the row's ID column
        ' against Project.ID; the label uses the row's Name.
        frmSmartList.DeleteAndKeep("Project", "ID", dr("ID"), Name() & ": " & dr("Name").ToString())
    End Sub
    Public Overrides Function UniqueIdentifier() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.ID
    End Function
End Class
