''' <summary>
''' Bindable collection of IInventoryAllocation rows of one voucher or allocation.
''' </summary>
Public Interface IInventoryAllocations
    Inherits IGenericCollection(Of IInventoryAllocation)
    Function GetXML() As String
    Function IsValid() As Boolean
    ReadOnly Property TotalAmount() As Decimal
    ReadOnly Property IsMRPRate() As Boolean
    ReadOnly Property IsAllItemsofSameVatTaxclassification(ByVal Taxclassification As Integer) As Boolean
    ''' <summary>
    ''' The SQL that saves the lines.
    ''' </summary>
    Function GetSQL() As String
End Interface
