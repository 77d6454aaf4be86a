' Lists godowns from the query with window ID Z00120 and lets a row be deleted by its tblGodown
' record. The title and ID come from the ReportAddIn attribute.
Imports BELMEVEL.Reports
<ReportAddInAttribute("Godowns", "", "SmartList", "Masters", "64cc418b-5745-4f81-b38b-3024efdd54a1", "1", "Valnerex")> _
Public Class Godown
    Inherits BaseSmartListItem
    Public Sub New()
        MyBase.New("Z00120")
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
    ''' Deletes the row's godown (its Symbol is the ID), kept for Restore Deleted Data.
    ''' </summary>
    Public Overrides Sub DeleteSelectedItem(ByVal dr As DataRow)
        ' The row's Symbol is matched against tblGodown.ID, and its Name is shown in the label
        ' after the list title.
        frmSmartList.DeleteAndKeep("tblGodown", "ID", dr("Symbol"), Name() & ": " & dr("Name").ToString())
    End Sub
    Public Overrides Function UniqueIdentifier() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.ID
    End Function
End Class
