''' <summary>
''' Child view of the IAttachment rows that belong to one owner entity.
''' </summary>
Public Interface IAttachmentView
    Inherits IBaseChildView
End Interface
