''' <summary>
''' One line of a routing sequence: godown, stock item, a Double quantity, and whether it is an
''' input for production.
''' </summary>
Public Interface IRoutingSequenceDetail
    Inherits IBaseChildEntity
    Property InputForProduction() As Boolean
    Property Godowns() As IGodown

    Property Items() As IStockItem
    Property Quantity() As Double

#Region "Views"
    ReadOnly Property View() As IRoutingSequenceDetailView

#End Region


End Interface
