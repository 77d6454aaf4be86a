''' <summary>
''' Child view of the IRoutingSequenceDetail rows that belong to one owner entity.
''' </summary>
Public Interface IRoutingSequenceDetailView
    Inherits IBaseChildView
End Interface
