''' <summary>
''' A master's entry in the remote masters list (Type, Name, RemoteID): a rename made between
''' BeginEdit and EndEdit (InternalChange) is written to the list at EndEdit, so data sync renames
''' the master it knows under its remote ID.
''' </summary>
Public Class RemoteMaster
    Private ReadOnly m_table As String
    Private ReadOnly m_type As String
    Private m_newName As String
    Private m_originalName As String

    Public Sub New(ByVal table As String, ByVal type As String)
        m_table = table
        m_type = type
    End Sub

    ''' <summary>The name the master is listed under (after a rename, the new name).</summary>
    Public Property PrimaryKey As String

    ''' <summary>The remote ID of the master listed under PrimaryKey ("" when it is not listed).</summary>
    Public ReadOnly Property RemoteID As String
        Get
            Dim id As Object = New DBMisc().ExecuteQueryReturnField("SELECT RemoteID FROM [" & m_table & "] WHERE Type = @p0 AND Name = @p1", m_type, PrimaryKey)
            If id Is Nothing OrElse IsDBNull(id) Then Return ""
            Return CStr(id)
        End Get
    End Property

    Public Sub BeginEdit()
        m_newName = Nothing
        m_originalName = Nothing
    End Sub

    ''' <summary>Records that the master of this type named originalName is now named newName.</summary>
    Public Sub InternalChange(ByVal newName As String, ByVal remoteID As String, ByVal currentName As String, ByVal originalName As String, ByVal type As String)
        If type <> m_type Then Throw New ArgumentException("The change is of another master type.", "type")
        m_newName = newName
        m_originalName = originalName
    End Sub

    ''' <summary>Writes the recorded rename to the list.</summary>
    Public Sub EndEdit()
        If m_newName Is Nothing Then Return
        Call New DBMisc().ExecSQLQuery("UPDATE [" & m_table & "] SET Name = @p0 WHERE Type = @p1 AND Name = @p2", m_newName, m_type, m_originalName)
        m_newName = Nothing
    End Sub
End Class
