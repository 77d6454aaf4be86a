''' <summary>
''' Panel that paints its own header strip. Each Paint fills the whole panel with one fixed colour,
''' draws Title in bold near the top-left corner, draws Description smaller and indented below it
''' when set, and outlines the panel. The setters only store the text and do not invalidate, so a
''' change shows at the next repaint.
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
        Using backBrush As New SolidBrush(Color.FromArgb(CType(135, Byte), CType(206, Byte), CType(250, Byte)))
            e.Graphics.FillRectangle(backBrush, 0, 0, Width, Height)
        End Using
        Using titleFont As New Font("Arial", 10, FontStyle.Bold)
            e.Graphics.DrawString(Title, titleFont, SystemBrushes.WindowText, 5, 5)
        End Using
        ' Comparing a String with Nothing treats Nothing as an empty string, so an empty
        ' Description is skipped as well.
        If Description <> Nothing Then
            Using descriptionFont As New Font("Arial", 8.5, FontStyle.Regular)
                e.Graphics.DrawString(Description, descriptionFont, SystemBrushes.WindowText, 20, 20)
            End Using
        End If

        e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
    End Sub

End Class
