''' <summary>
''' An invoice voucher that carries a manufacturing order: its process status, order number, an
''' order-details property and a read-only attachment-details property. The two interfaces below
''' describe single entries, and neither inherits the base child entity.
''' </summary>
Public Interface IManufacturingOrder
    Inherits IInvoiceVoucher

#Region "Properties"
    Property ProcessStatus() As eProcessStatus
    Property ManufacturingOrderNo() As String

#End Region

#Region "LIST Properties"
    Property LIST_MANUFACTURINGORDERDETAILS() As IManufacturingOrderDetails
#End Region

    ReadOnly Property LIST_MANUFACTURINGORDERATTACHMENTDETAILS() As IManufacturingOrderAttachmentDetails


End Interface

#Region "IManufacturingOrderDetails"
''' <summary>
''' One order line: order number, stock item, routing and project IDs, quantity, batch name, expiry
''' days held as text, and status. IsValid lets the line check itself.
''' </summary>
Public Interface IManufacturingOrderDetails

    Property OrderNumber() As String
    Property StockItemID() As Integer
    Property Description() As String
    Property RoutingID() As Integer
    Property ProjectID() As Integer
    Property Quantity() As Decimal
    Property BatchName() As String
    Property ExpiryDays() As String
    Property Status() As eStatus


    Function IsValid() As Boolean
End Interface
#End Region

#Region " IManufacturingOrderAttachmentDetail"
''' <summary>
''' One attached file: name, extension, raw bytes, path, a String parent key and a display-image
''' flag. IsValid lets the entry check itself.
''' </summary>
Public Interface IManufacturingOrderAttachmentDetail

    Property FileName() As String
    Property Extension() As String
    Property Data() As Byte()
    Property ParentID() As String
    Property IsDisplayImage() As Boolean
    Property FilePath() As String
    Function IsValid() As Boolean
End Interface

#End Region
