''' <summary>
''' The captions the report grids and lists show, looked up with GetLocaleString.
''' </summary>
Public Enum eMsg
    MSG_ACCOUNT
    MSG_ADDRESS
    MSG_APPEARANCE_SYMBOL
    MSG_BATCH
    MSG_GODOWN
    MSG_HDR_AMOUNT
    MSG_HDR_DATE
    MSG_HDR_RATE
    MSG_ITEM
    MSG_ITEM_ALL
    MSG_LINE_DISCOUNT
    MSG_SERIAL_NUMBER
    MSG_VOUCHER_NUMBER
    MSG_VOUCHER_TYPE
    MSG_WARRANTY_EXPIRATION_DATE
    MSG_WARRANTY_PERIOD
    MSG_WARRANTY_STATUS
End Enum
