''' <summary>
''' A general voucher for payments that adds cheque name, cross comment and date, TDS bank name and
''' TDSChlnType, and read-only UDF lists. It also carries a payment-period flag, excise rules, a
''' duty adjustment type and a TDS return date.
''' </summary>
Public Interface IPayment
    Inherits IGeneralVoucher

    Property VoucherChequeName() As String
    Property VoucherCrossComment() As String

    Property ChequeDate() As Date
    Property VCHTDSBankName() As String
    Property TDSChlnType() As String

    ReadOnly Property LISTS_UDF() As IUDFLists

    Property IsPaymentPeriod() As Boolean
    Property ExciseRules() As IPaymentExciseRules

    Property ExMfg_DutyAdjustmentType() As eExciseDutyAdjustmentType

    'TDS Return
    Property TDSActChallDate() As Date


End Interface
