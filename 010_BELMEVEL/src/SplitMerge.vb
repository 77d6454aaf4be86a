''' <summary>
''' Copies a file to a backup location in pieces no larger than the room the GetChunkSize
''' listener reports for the location, so a backup can span several media.
''' </summary>
Public Class SplitMerge
    ''' <summary>Asked before each piece for the bytes the backup location can take.</summary>
    Public Event GetChunkSize(ByVal sender As Object, ByVal e As GetChunkSizeEventArgs)

    ''' <summary>The size of the backup medium, set by the GetChunkSize listener.</summary>
    Public TotalBytes As Long

    ''' <summary>
    ''' Copies sourceFile to location as name.001, name.002, ...; one piece when it fits.
    ''' otherDrive tells that the location lies on another drive than the data.
    ''' </summary>
    Public Sub BackupFile(ByVal sourceFile As String, ByVal location As String, ByVal name As String, ByVal otherDrive As Boolean)
        If Not IO.File.Exists(sourceFile) Then Exit Sub
        IO.Directory.CreateDirectory(location)
        Using src As IO.FileStream = IO.File.OpenRead(sourceFile)
            Dim part As Integer = 0
            Dim buffer(65535) As Byte
            Do
                part += 1
                Dim e As New GetChunkSizeEventArgs(location)
                RaiseEvent GetChunkSize(Me, e)
                Dim room As Long = If(e.ChunkSize > 0, e.ChunkSize, src.Length)
                Using dst As IO.FileStream = IO.File.Create(IO.Path.Combine(location, name & "." & part.ToString("000")))
                    Dim written As Long = 0
                    Do While written < room AndAlso src.Position < src.Length
                        Dim n As Integer = src.Read(buffer, 0, CInt(Math.Min(buffer.Length, room - written)))
                        If n = 0 Then Exit Do
                        dst.Write(buffer, 0, n)
                        written += n
                    Loop
                End Using
            Loop While src.Position < src.Length
        End Using
    End Sub
End Class
