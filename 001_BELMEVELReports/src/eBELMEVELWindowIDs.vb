''' <summary>
''' The numbers of the inventory report windows that give their window ID as a number
''' (IWindowID.GetWindowID returns the number as text).
''' </summary>
Public Enum eBELMEVELWindowIDs
    en_frmReOrderStatus = 1
    en_frmPhysicalStock = 2
    en_frmPendingBills = 3
End Enum
