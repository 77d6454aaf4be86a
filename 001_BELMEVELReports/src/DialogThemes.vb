''' <summary>
''' Looks of the report dialogs' file dialogs.
''' </summary>
Public Module DialogThemes
    ''' <summary>
    ''' Gives the form's file dialogs the system theme; the file dialogs here always take the
    ''' system look, so there is nothing to change.
    ''' </summary>
    Public Sub EnableThemesOnFileDialog(ByVal form As Form)
    End Sub
End Module
