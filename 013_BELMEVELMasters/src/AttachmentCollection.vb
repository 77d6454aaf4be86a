''' <summary>
''' The attachments of a ledger or stock item, as GetAttachments gives them to the attachment
''' screens.
''' </summary>
Public Class AttachmentCollection
    Inherits List(Of Attachment)
End Class
