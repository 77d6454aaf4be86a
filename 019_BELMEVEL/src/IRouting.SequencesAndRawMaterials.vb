''' <summary>
''' A routing for a stock item, with name, description and remote ID. It creates route-sequence and
''' raw-material rows, shows each kind through its own view, and supports SaveAs.
''' </summary>
Public Interface IRouting
    Inherits IBaseMasterEntity

    Property [Name]() As String
    Property [StockItemName]() As String
    Property [Description]() As String
    Property [RemoteID]() As String
    ReadOnly Property View() As IRoutingView
    Sub SaveAs(ByVal newName As String)
    Function CreateRouteSequence() As IRouteSequence
    Function CreateRawMaterial() As IRawMaterial
    ReadOnly Property RouteSequence() As IRouteSequenceView
    ReadOnly Property RawMaterial() As IRawMaterialView
End Interface
