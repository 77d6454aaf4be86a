''' <summary>
''' Closing and look helpers shared by the dialogs that inherit XtraForm directly
''' (frmExportToExcel, frmImportFromExcel).
''' </summary>
Public Module DialogClosing

    ''' <summary>
    ''' Asks the user before a dialog closes; No keeps it open. A dialog told to quit
    ''' unconditionally closes without asking.
    ''' </summary>
    Public Sub ConfirmBeforeClose(ByVal e As System.ComponentModel.CancelEventArgs, ByVal quitUnConditionally As Boolean)
        If quitUnConditionally Then Exit Sub
        If MsgBox("Do you want to close?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the application theme to the dialog. Looks only: the stand-in XtraForm keeps the
    ''' Windows Forms look, so nothing changes.
    ''' </summary>
    Public Sub ApplyTheme()
    End Sub

End Module
