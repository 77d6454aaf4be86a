Namespace Global.VSMSG
    ''' <summary>
    ''' The program's message box: questions, information and errors, shown as Windows Forms
    ''' message boxes with the program's captions.
    ''' </summary>
    Public NotInheritable Class BELMEVELMessageBox

        Private Const DefaultCaption As String = "T++"

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Asks a question; the answer is VbYes for Yes or OK, VbNo for No, VbCancel for Cancel.
        ''' </summary>
        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As jkmessageboxbuttons, ByVal icon As jkMessageBoxIcon) As vsDialogReturn
            Dim winButtons As MessageBoxButtons = CType([Enum].Parse(GetType(MessageBoxButtons), buttons.ToString()), MessageBoxButtons)
            Dim winIcon As MessageBoxIcon = If(icon = jkMessageBoxIcon.None, MessageBoxIcon.None, CType([Enum].Parse(GetType(MessageBoxIcon), icon.ToString()), MessageBoxIcon))
            Select Case MessageBox.Show(text, caption, winButtons, winIcon)
                Case DialogResult.Yes
                    Return vsDialogReturn.VbYes
                Case DialogResult.OK
                    Return If(buttons = jkmessageboxbuttons.OK, vsDialogReturn.VbOK, vsDialogReturn.VbYes)
                Case DialogResult.Cancel
                    Return vsDialogReturn.VbCancel
                Case Else
                    Return vsDialogReturn.VbNo
            End Select
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        ''' <summary>
        ''' Shows an error's message.
        ''' </summary>
        Public Shared Sub Show(ByVal ex As Exception)
            Show(ex, Nothing)
        End Sub

        ''' <summary>
        ''' Shows an error's message over owner.
        ''' </summary>
        Public Shared Sub Show(ByVal ex As Exception, ByVal owner As IWin32Window)
            MessageBox.Show(owner, ex.Message, DefaultCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        Public Shared Sub Information(ByVal text As String, Optional ByVal caption As String = DefaultCaption)
            MessageBox.Show(text, caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub
    End Class
End Namespace
