''' <summary>
''' The columns of a document's attachment list (and of the attachment grid): item number, file
''' name and description.
''' </summary>
Public Enum upAttachments
    ItemNumber = 1
    AttachmentFileName = 2
    AttachmentDescription = 3
End Enum
