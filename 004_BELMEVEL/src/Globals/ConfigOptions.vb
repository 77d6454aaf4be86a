''' <summary>
''' Options of the program's configuration (gConfigOptions): Path is the data location of the
''' company opened last.
''' </summary>
Public Class ConfigOptions
    Public Path As String = ""
End Class
