''' <summary>
''' A purchase general voucher with CST details and a reference.
''' </summary>
Public Interface IPurchaseVoucher
    Inherits IGeneralVoucher, ICSTDetails

    Property Reference() As String

End Interface
