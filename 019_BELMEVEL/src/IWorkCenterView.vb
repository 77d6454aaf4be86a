''' <summary>
''' The master view of work centres; it makes new IWorkCenter instances.
''' </summary>
Public Interface IWorkCenterView
    Inherits IBaseMasterView
    Function CreateWorkCenter() As IWorkCenter
End Interface
