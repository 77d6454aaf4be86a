''' <summary>
''' Sales quotation voucher contract with the same party, pricing, reference and quotation-list
''' members as ISalesOrder, but no methods of its own.
''' </summary>
Public Interface ISalesQuotation
    Inherits IInvoiceVoucher
#Region "Properties"
    Property ClassName() As String
    Property AutoCostLevel() As String
    Property PriceLevel() As String
    Property PartyName() As String
    ReadOnly Property List_INVOICEQUOTATIONLIST() As IInvoiceQuotationLists
    Property Reference() As String
#End Region

#Region "Methods"

#End Region

End Interface
