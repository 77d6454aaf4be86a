Imports System.Drawing.Drawing2D
Imports System.IO

''' <summary>
''' Pictures kept in the database as bytes: reading them back, and small copies for display.
''' </summary>
Public Module ImageUtility

    ''' <summary>The picture stored in the bytes; Nothing when they hold no picture.</summary>
    Public Function GetImageFromBinary(ByVal data As Byte()) As Image
        If data Is Nothing OrElse data.Length = 0 Then Return Nothing
        Try
            Using ms As New MemoryStream(data)
                Return New Bitmap(Image.FromStream(ms))
            End Using
        Catch ex As ArgumentException
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' A width x height copy of the picture, scaled to fit with its proportions kept and placed
    ''' at the left, centre or right ("LEFT", "CENTER", "RIGHT") of the free width.
    ''' </summary>
    Public Function MakeThumbnail(ByVal source As Image, ByVal width As Integer, ByVal height As Integer, ByVal align As String) As Bitmap
        Dim scale As Double = Math.Min(width / source.Width, height / source.Height)
        Dim w As Integer = CInt(source.Width * scale), h As Integer = CInt(source.Height * scale)
        Dim x As Integer = 0
        Select Case UCase(align)
            Case "RIGHT" : x = width - w
            Case "CENTER" : x = (width - w) \ 2
        End Select
        Dim thumb As New Bitmap(Math.Max(width, 1), Math.Max(height, 1))
        Using g As Graphics = Graphics.FromImage(thumb)
            g.InterpolationMode = InterpolationMode.HighQualityBicubic
            g.DrawImage(source, x, (height - h) \ 2, w, h)
        End Using
        Return thumb
    End Function

End Module
