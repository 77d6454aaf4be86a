''' <summary>
''' Child view of the IWorkCenterDetail rows that belong to one owner entity.
''' </summary>
Public Interface IWorkCenterDetailView
    Inherits IBaseChildView
End Interface
