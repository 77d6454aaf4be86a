''' <summary>
''' Bindable collection of IManufacturingOrderAttachmentDetail rows of one voucher or allocation.
''' </summary>
Public Interface IManufacturingOrderAttachmentDetails
    Inherits IGenericCollection(Of IManufacturingOrderAttachmentDetail)
End Interface
