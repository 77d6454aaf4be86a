''' <summary>
''' A material-receiving row under an LC master: CF company and clearing date, insurance cover note
''' and amount, BLAWBCN number and date, vessel and voyage, loading port, commercial invoice and
''' bill of entry, and invoice values with a local currency, rate and fixing date. It also holds the
''' goods-received date and quantity. Every date here is a non-nullable Date.
''' </summary>
Public Interface ILCMaterialReceivingDetails
    Inherits IBaseChildEntity

    Property CFCompany() As String
    Property ClearingDate() As Date
    Property InsuranceCoverNoteNo() As String
    Property InsuranceAmount() As Decimal
    Property BLAWBCNNo() As String
    Property BLAWBCNDate() As Date
    Property VesselName() As String
    Property VoyageNo() As String
    Property PortOfLoading() As String
    Property CommercialInvoiceNo() As String
    Property CommercialInvoiceDate() As Date
    Property BillOfEntryNo() As String
    Property BillOfEntryDate() As Date
    Property CustomInvoiceValue() As Decimal
    Property CommissionInvoiceValue() As Decimal
    Property CommissionInvoiceQty() As Decimal
    Property LocalCurrencyBDT() As ICurrency
    Property CurrencyRate() As Decimal
    Property CurrencyFixingDate() As Date
    Property DocSendToPort() As Date
    Property GoodsReceivedDate() As Date
    Property GoodsReceivedQty() As Decimal

    ReadOnly Property View() As ILCMaterialReceivingDetailsView

End Interface
