''' <summary>
''' The entries a master screen can undo (the control and the text it had); a new entry starts
''' with none.
''' </summary>
Public NotInheritable Class UndoManager
    Private Shared ReadOnly mUndoList As New Stack(Of KeyValuePair(Of Control, String))

    ''' <summary>Forgets every entry, so nothing typed before can be undone.</summary>
    Public Shared Sub ResetUndoList()
        mUndoList.Clear()
    End Sub
End Class
