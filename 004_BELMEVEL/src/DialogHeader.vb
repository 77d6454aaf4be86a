''' <summary>
''' Panel that paints a light blue strip, a bold title at (5, 5), an optional description at (20,
''' 20) and a one-pixel border.
''' </summary>
Public Class DialogHeader
    Inherits System.Windows.Forms.Panel

    Private mTitle As String
    Private mDescription As String

    Public Property Title() As String
        Get
            Return mTitle
        End Get
        Set(ByVal Value As String)
            mTitle = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return mDescription
        End Get
        Set(ByVal Value As String)
            mDescription = Value
        End Set
    End Property

    Private Sub DialogHeader_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        e.Graphics.FillRectangle(New SolidBrush(Color.FromArgb(CType(135, Byte), CType(206, Byte), CType(250, Byte))), 0, 0, Width, Height)
        e.Graphics.DrawString(Title, New Font("Arial", 10, FontStyle.Bold), SystemBrushes.WindowText, 5, 5)
        ' Visual Basic treats an empty string as equal to Nothing here, so an empty description is
        ' skipped too.
        If Description <> Nothing Then
            e.Graphics.DrawString(Description, New Font("Arial", 8.5, FontStyle.Regular), SystemBrushes.WindowText, 20, 20)
        End If

        e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
    End Sub

End Class
