Namespace Global.UtilityLibrary
    ''' <summary>
    ''' The choice made in the save dialog: cancel, save, or save as NewName.
    ''' </summary>
    Public Structure FromSaveAlter
        Public Cancel As Boolean
        Public SaveAs As Boolean
        Public NewName As String
    End Structure
End Namespace
