''' <summary>
''' The voucher types the transaction history and details tell apart (Voucher.VoucherTypeID).
''' Contra, Payment and the orders keep the numbers of the masters' voucher type list
''' (VouchTypeMaster); the others follow it from 27 (a guess: no list of them is given).
''' </summary>
Public Enum ClauseType
    Contra = 1
    Payment = 9
    Purchase_Order = 12
    Sales_Order = 21
    Sales_Delivery_Note = 27
    Purchase_Delivery_Note = 28
    Sales_Debit_Note = 29
    Sales_Invoice = 30
    Purchase_Invoice = 31
    Sales_Receipt = 32
    Purchase_Receipt = 33
    Expenses = 34
    Income = 35
    SeviceInvoice = 36
    ''' <summary>Not a voucher type: the "outstanding" kind of a bill reference.</summary>
    Outstanding = 37
End Enum
