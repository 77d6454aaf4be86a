Namespace Global.BELMEVEL.Common
    ''' <summary>Painting helpers the dialogs' panels share.</summary>
    Public Module CommonPaint
        ''' <summary>Draws an Office 2007 blue border round the control that raised Paint.</summary>
        Public Sub PaintOffice2007Border(ByVal sender As Object, ByVal e As PaintEventArgs)
            Dim c As Control = CType(sender, Control)
            Using p As New Pen(Color.FromArgb(101, 147, 207))
                e.Graphics.DrawRectangle(p, 0, 0, c.Width - 1, c.Height - 1)
            End Using
        End Sub
    End Module
End Namespace
