''' <summary>
''' The voucher types the reports pick vouchers by (Voch_Type of VoucherDetails). Guess from
''' frmFormReconcilation, the only caller: bank payment and bank receipt.
''' </summary>
Public Enum enmVochType
    BANKPAY
    BANKRECV
End Enum
