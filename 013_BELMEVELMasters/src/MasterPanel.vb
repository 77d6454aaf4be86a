Namespace Global.BELMEVEL

    ''' <summary>
    ''' The record a master screen shows, seen from its base: its ID (DataID), whether the ID
    ''' entered belongs to another stored record (DataIDExists), the code suggested for the next
    ''' new record, the control changed last, and the screen's own save, delete and reload.
    ''' </summary>
    Public Class MasterPanel

        Public Property DataID As Object
        Public Property DataIDExists As Boolean
        Public Property NewCode As String
        Public Property ChangedControl As Object

        ''' <summary>The screen's save (True when saved), delete and reload, set by its mapping.</summary>
        Public Property SaveData As Func(Of Boolean)
        Public Property DeleteData As Action
        Public Property LoadData As Action

        ''' <summary>Notes the control the user changed last.</summary>
        Public Sub WhichControlChanged(ByVal sender As Object)
            ChangedControl = sender
        End Sub

    End Class

End Namespace
