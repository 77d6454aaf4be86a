Namespace Global.BELMEVEL.Common
    ''' <summary>Keeps a screen's size and place between openings in the session.</summary>
    Public NotInheritable Class FormStateMaintainer
        Private Shared ReadOnly bounds As New Dictionary(Of String, Drawing.Rectangle)

        ''' <summary>Puts the screen where it was last closed, and remembers it when it closes again.</summary>
        Public Shared Sub SetDetails(ByVal frm As Form)
            Dim key As String = frm.GetType().FullName
            If bounds.ContainsKey(key) Then
                frm.StartPosition = FormStartPosition.Manual
                frm.Bounds = bounds(key)
            End If
            AddHandler frm.FormClosed, Sub(s, e) bounds(key) = frm.Bounds
        End Sub
    End Class
End Namespace
