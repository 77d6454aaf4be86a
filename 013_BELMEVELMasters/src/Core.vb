''' <summary>
''' Reads of the data sync lists of the company (Core.GetInstance).
''' </summary>
Public Class Core
    Private Shared ReadOnly m_instance As New Core

    Public Shared Function GetInstance() As Core
        Return m_instance
    End Function

    ''' <summary>
    ''' The row of a master (type and name) in the remote list table (its AlterID column, among
    ''' others); Nothing when the master is not listed.
    ''' </summary>
    Public Function FetchRemoteAlterID(ByVal table As String, ByVal type As String, ByVal name As String) As DataRow
        Dim dt As DataTable = New DBMisc().GetDataTableSQL("SELECT * FROM [" & table & "] WHERE Type = @p0 AND Name = @p1", type, name)
        If dt.Rows.Count = 0 Then Return Nothing
        Return dt.Rows(0)
    End Function
End Class
