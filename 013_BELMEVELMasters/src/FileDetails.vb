''' <summary>
''' Carries a file's raw bytes together with its name, extension, size and an image-display flag.
''' </summary>
Public Structure FileDetails
    Public Data() As Byte
    Public FileName As String
    Public Extension As String
    Public IsDisplayImage As Boolean
    Public FileSize As Long
End Structure
