''' <summary>
''' Bindable collection of IAccountingAllocation rows of one voucher or allocation.
''' </summary>
Public Interface IAccountingAllocations
    Inherits IGenericCollection(Of IAccountingAllocation)
    Function GetXML() As String
    Function IsValid() As Boolean
    ReadOnly Property TotalAmount(Optional ByVal IsPos As Boolean = False) As Decimal
    ''' <summary>
    ''' The SQL that saves the lines.
    ''' </summary>
    Function GetSQL() As String
End Interface
