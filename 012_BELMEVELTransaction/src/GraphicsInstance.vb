''' <summary>
''' The shared pictures of the file types attachments are shown with (Acrobat, Excel, Word);
''' blank placeholders where the art is missing.
''' </summary>
Public Module GraphicsInstance
    Public ReadOnly imgAcrobat As New PictureBox With {.Image = New Bitmap(16, 16)}
    Public ReadOnly imgExcel As New PictureBox With {.Image = New Bitmap(16, 16)}
    Public ReadOnly imgWord As New PictureBox With {.Image = New Bitmap(16, 16)}
End Module
