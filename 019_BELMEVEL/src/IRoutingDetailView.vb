''' <summary>
''' Child view of the IRoutingDetail rows that belong to one owner entity.
''' </summary>
Public Interface IRoutingDetailView
    Inherits IBaseChildView
End Interface
