''' <summary>The backup location SplitMerge writes to and the bytes its next piece may take.</summary>
Public Class GetChunkSizeEventArgs
    Inherits EventArgs

    Public ReadOnly BackupLocation As String
    Public ChunkSize As Long

    Public Sub New(ByVal location As String)
        BackupLocation = location
    End Sub
End Class
