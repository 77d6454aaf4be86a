''' <summary>
''' The master view of warranties; it makes new IWarranty instances.
''' </summary>
Public Interface IWarrantyView
    Inherits IBaseMasterView
    Function CreateWarranty() As IWarranty
End Interface
