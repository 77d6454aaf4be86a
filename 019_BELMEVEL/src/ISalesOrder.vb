''' <summary>
''' Contract for a sales order voucher that adds party, pricing and reference fields and a read-only
''' quotation list to IInvoiceVoucher.
''' </summary>
Public Interface ISalesOrder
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
    ''' <summary>
    ''' v is passed ByRef, so an implementation may replace the caller's voucher reference.
    ''' vatClassification defaults to Not_Applicable.
    ''' </summary>
    Sub ValidateData(ByVal vendorName As String, ByVal salesLedger As String, ByVal orderNo As String, ByRef v As IInvoiceVoucher, Optional ByVal vatClassification As eTaxClassification = eTaxClassification.Not_Applicable)
    Property VoucherType() As IVoucherType
#End Region

End Interface
