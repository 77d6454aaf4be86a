' Carries the HotKey that HotKeyForm.ProcessCmdKey matched to HotKeyPressed handlers, which can
' read its Tag to choose the command.
Namespace UI
    Partial Module Resources
        ''' <summary>The hot key a HotKeyForm caught.</summary>
        Public Class HotKeyPressedEventArgs
            Inherits EventArgs

            Public ReadOnly HotKey As HotKey

            Public Sub New(ByVal key As HotKey)
                HotKey = key
            End Sub
        End Class
    End Module
End Namespace
