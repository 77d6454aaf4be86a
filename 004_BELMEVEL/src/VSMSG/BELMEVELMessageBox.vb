Namespace Global.VSMSG
    ''' <summary>
    ''' The program's message box: a question, warning or note with the program's buttons and an
    ''' answer as vsDialogReturn.
    ''' </summary>
    Public NotInheritable Class BELMEVELMessageBox
        Private Sub New()
        End Sub

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As jkmessageboxbuttons, ByVal icon As jkMessageBoxIcon) As vsDialogReturn
            Select Case MessageBox.Show(text, caption, CType(buttons, MessageBoxButtons), CType(icon, MessageBoxIcon))
                Case DialogResult.Yes
                    Return vsDialogReturn.VbYes
                Case DialogResult.No
                    Return vsDialogReturn.VbNo
                Case DialogResult.OK
                    Return vsDialogReturn.VbOK
                Case Else
                    Return vsDialogReturn.VbCancel
            End Select
        End Function
    End Class
End Namespace
