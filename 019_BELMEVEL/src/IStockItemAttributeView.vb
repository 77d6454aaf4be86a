''' <summary>
''' Master view type returned by an attribute's View property; it creates new stock item attributes.
''' </summary>
Public Interface IStockItemAttributeView
    Inherits IBaseMasterView

    Function CreateStockItemAttribute() As IStockItemAttribute

End Interface
