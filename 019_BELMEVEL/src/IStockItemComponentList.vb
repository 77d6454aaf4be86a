''' <summary>
''' Component row of a stock item: another stock item, its godown, and an actual quantity stored as
''' a Double.
''' </summary>
Public Interface IStockItemComponentList
    Inherits IBaseChildEntity
#Region "Properties"
    Property ActualQty() As Double
    ReadOnly Property View() As IStockItemComponentListView
#End Region
    Property Godowns() As IGodown
    Property Items() As IStockItem

#Region "Methods"
    ''' <summary>
    ''' Keyed by a Boolean, not by an ID.
    ''' </summary>
    Function Contains(ByVal Include As Boolean) As Boolean
#End Region
End Interface
