''' <summary>
''' Dated rate row for a stock item with a Purchase flag. Contains is keyed by the applicable-from
''' date.
''' </summary>
Public Interface IStockItemValueList
    Inherits IBaseChildEntity
#Region "Properties"
    Property OnDate() As Date
    Property Purchase() As Boolean
    Property Rate() As Decimal
#End Region
#Region "View"
    ReadOnly Property View() As IStockItemValueListView
#End Region
#Region "Methods"
    Function Contains(ByVal applicableFrom As Date) As Boolean
#End Region
End Interface
