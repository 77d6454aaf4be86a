''' <summary>
''' Names the ways items are picked for barcode labels, such as by part number, invoice, order or
''' supplier.
''' </summary>
Friend Enum eLabelType
    ByPartNumber
    ByPartNumberWithBatches
    ByPartNumberWithAttributes
    ByPurchaseInvoice
    ByPurchaseOrder
    ByDepartmentAndCategory
    BySupplier
    ByInventoryTransferIn
    ByInventoryTransferOut
    ByFilterCriteria
    ByCategory
End Enum
