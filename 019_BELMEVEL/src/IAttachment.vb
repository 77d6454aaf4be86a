''' <summary>
''' Child row that stores an attached file's name, extension, path and raw bytes, plus a flag that
''' marks it as the image to display.
''' </summary>
Public Interface IAttachment
    Inherits IBaseChildEntity

    Property FileName() As String
    Property Extension() As String
    Property Data() As Byte()
    Property IsDisplayImage() As Boolean
    Property FilePath() As String
    ReadOnly Property View() As IAttachmentView
End Interface
