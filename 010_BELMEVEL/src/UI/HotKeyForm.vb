Namespace UI
    ''' <summary>
    ''' A form that owns application hot keys: a registered key pressed anywhere in the form or
    ''' its MDI children raises HotKeyPressed instead of reaching the focused control.
    ''' </summary>
    Public Class HotKeyForm
        Inherits Form

        Private ReadOnly mHotKeys As New List(Of HotKey)

        Public Event HotKeyPressed(ByVal sender As Object, ByVal e As Resources.HotKeyPressedEventArgs)

        Public Sub RegisterHotKey(ByVal key As HotKey)
            mHotKeys.Add(key)
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            For Each k As HotKey In mHotKeys
                If k.Enabled AndAlso k.KeyData = keyData Then
                    RaiseEvent HotKeyPressed(Me, New Resources.HotKeyPressedEventArgs(k))
                    Return True
                End If
            Next
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        ''' <summary>
        ''' A modal box over the form has closed (it had disabled the form): the form gives the keyboard
        ''' back to its active window, as Windows does; Mono leaves it with no window, so no key came in.
        ''' </summary>
        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            MyBase.OnEnabledChanged(e)
            If Enabled Then BeginInvoke(New MethodInvoker(Sub() If Enabled Then Activate()))
        End Sub

        ''' <summary>
        ''' A closing MDI child hands the keyboard back to the form and raises MdiChildActivate (as
        ''' Windows does; Mono does neither), so with no child left the hot keys still reach the form.
        ''' </summary>
        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is MdiClient Then AddHandler e.Control.ControlRemoved, Sub()
                                                                                   If Disposing OrElse IsDisposed Then Return
                                                                                   Focus()
                                                                                   OnMdiChildActivate(EventArgs.Empty)
                                                                               End Sub
        End Sub
    End Class
End Namespace
