''' <summary>
''' A purchase order invoice voucher with class, auto cost level, party name and reference text.
''' </summary>
Public Interface IPurchaseOrder
    Inherits IInvoiceVoucher

#Region "Properties"
    Property ClassName() As String
    Property AutoCostLevel() As String
    Property PartyName() As String
    Property Reference() As String


#End Region

End Interface
