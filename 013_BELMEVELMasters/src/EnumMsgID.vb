''' <summary>
''' Messages and captions the voucher type screen shows (MessageRepository.getMessage).
''' </summary>
Public Enum EnumMsgID
    msgInvoiceType
    msgSeqNo
    msgVoucherExists
    msgMaxChars
End Enum
