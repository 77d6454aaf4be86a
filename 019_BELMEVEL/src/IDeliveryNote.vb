''' <summary>
''' Invoice voucher variant that adds a class name, a cost level, a reference and a party name.
''' </summary>
Public Interface IDeliveryNote
    Inherits IInvoiceVoucher

    Property ClassName() As String
    Property AutoCostLevel() As String
    Property Reference() As String
    Property PartyName() As String

End Interface
