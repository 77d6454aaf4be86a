''' <summary>
''' The numbers the older report windows know themselves by; WindowIDCollection maps each to the
''' window ID (019 WID) it is opened and saved under.
''' </summary>
Public Enum INT_WINDOW_ID
    RECEIPT_PAYMENT = 1
End Enum
