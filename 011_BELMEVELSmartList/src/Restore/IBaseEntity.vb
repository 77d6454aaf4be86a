''' <summary>
''' A master whose deleted records can be restored: its title, the deleted rows kept for it and
''' the commands that put chosen rows back.
''' </summary>
Public Interface IBaseEntity
    Function Title() As String
    Function GetDeletedData() As DataTable
    Function RestoreCommands(ByVal rows As DataRow()) As BELMEVEL.General.Command()
End Interface
