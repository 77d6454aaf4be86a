''' <summary>
''' A receipt note invoice voucher with class, cost level, reference and party.
''' </summary>
Public Interface IReceiptNote
    Inherits IInvoiceVoucher

#Region "Properties"
    Property ClassName() As String
    Property AutoCostLevel() As String
    Property Reference() As String
    Property PartyName() As String


#End Region

End Interface
