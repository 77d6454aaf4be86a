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
    ''' <summary>
    ''' The groups, each Under the name of its parent (the group whose Symbol is its Parent).
    ''' </summary>
    Public Overrides ReadOnly Property DataTable() As DataTable
        Get
            Dim dt As DataTable = MyBase.DataTable
            If dt Is Nothing Then Return Nothing
            For Each row As DataRow In dt.Rows
                Dim parent = dt.Rows.Cast(Of DataRow)().FirstOrDefault(Function(p) Not IsDBNull(row("Parent")) AndAlso Convert.ToString(p("Symbol")) = CStr(row("Parent")))
                If parent IsNot Nothing Then row("Under") = parent("Name")
            Next
            Return dt
        End Get
    End Property
    ''' <summary>
    ''' Deletes the row's group (its Symbol is the ID), kept for Restore Deleted Data.
    ''' </summary>
    Public Overrides Sub DeleteSelectedItem(ByVal dr As DataRow)
        frmSmartList.DeleteAndKeep("Group", "GroupID", dr("Symbol"), Name() & ": " & dr("Name").ToString())
    End Sub
    Public Overrides Function UniqueIdentifier() As String
        Return ReportFactory.GetAddInAttribute(Me.GetType).SmartList.ID
    End Function
End Class
