''' <summary>
''' What the barcode labels are printed for, as the label type list offers it.
''' </summary>
Friend Enum rLabelType
    ByPartNumbers
    ByItems
    ByPartNumberWithBatches
    ByPartNumberWithAttributes
    ByItemsWithBatches
    ByItemsWithAttributes
    ByPurchaseInvoiceOrOrder
End Enum
