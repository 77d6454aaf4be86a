''' <summary>
''' The captions of eMsg for grid headings and list entries.
''' </summary>
Public Module GridTextMessageProvider
    ''' <summary>The caption of msg; bHeading asks for it as a column heading (the same text here).</summary>
    Public Function GetLocaleString(ByVal msg As eMsg, Optional ByVal bHeading As Boolean = False) As String
        Select Case msg
            Case eMsg.MSG_ACCOUNT : Return "Account"
            Case eMsg.MSG_ADDRESS : Return "Address"
            Case eMsg.MSG_APPEARANCE_SYMBOL : Return "Symbol"
            Case eMsg.MSG_BATCH : Return "Batch"
            Case eMsg.MSG_GODOWN : Return "Godown"
            Case eMsg.MSG_HDR_AMOUNT : Return "Amount"
            Case eMsg.MSG_HDR_DATE : Return "Date"
            Case eMsg.MSG_HDR_RATE : Return "Rate"
            Case eMsg.MSG_ITEM : Return "Item"
            Case eMsg.MSG_ITEM_ALL : Return "All Items"
            Case eMsg.MSG_LINE_DISCOUNT : Return "Discount"
            Case eMsg.MSG_SERIAL_NUMBER : Return "Serial No."
            Case eMsg.MSG_VOUCHER_NUMBER : Return "Voucher No."
            Case eMsg.MSG_VOUCHER_TYPE : Return "Voucher Type"
            Case eMsg.MSG_WARRANTY_EXPIRATION_DATE : Return "Warranty Expiry Date"
            Case eMsg.MSG_WARRANTY_PERIOD : Return "Warranty Period"
            Case eMsg.MSG_WARRANTY_STATUS : Return "Warranty Status"
        End Select
        Return msg.ToString()
    End Function
End Module
