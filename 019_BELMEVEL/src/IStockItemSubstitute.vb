''' <summary>
''' Ranked substitute that points to another stock item. Contains is keyed by that item's stock item
''' ID.
''' </summary>
Public Interface IStockItemSubstitute
    Inherits IBaseChildEntity
#Region "Properties"
    Property Rank() As Integer
    Property SubstituteStockItem() As IStockItem
#End Region

#Region "View"
    ReadOnly Property View() As IStockItemSubstituteView
#End Region
#Region "Methods"
    Function Contains(ByVal StockItemID As Integer) As Boolean
#End Region

End Interface
