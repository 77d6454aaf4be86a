''' <summary>
''' A receipt voucher with cheque date, name on receipt, excise rules and a duty adjustment type.
''' </summary>
Public Interface IReceipt
    Inherits IGeneralVoucher

    Property ChequeDate() As Date
    Property NameOnReceipt() As String

#Region "ExciseMfg"

    Property ExciseRules() As IReceiptExciseRules

    Property ExMfg_DutyAdjustmentType() As eExciseDutyAdjustmentType


#End Region

End Interface
