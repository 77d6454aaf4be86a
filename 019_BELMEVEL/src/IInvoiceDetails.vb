''' <summary>
''' Three small invoice records, each pairing a String number with a Date: delivery note and
''' shipping date, purchase order and order date, quotation and due date.
''' </summary>
Public Interface IInvoiceDelNote

#Region "Properties"

    Property ShipDeliveryNote() As String
    Property ShippingDate() As Date

#End Region

End Interface

Public Interface IInvoiceOrderList

#Region "Properties"

    Property PurchaseOrderNo() As String
    Property OrderDate() As Date

#End Region

End Interface

Public Interface IInvoiceQuotationList

#Region "Properties"

    Property QuotationNo() As String
    Property QuotationDueDate() As Date

#End Region

End Interface
