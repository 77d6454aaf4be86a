''' <summary>
''' Child view of the IDiscountSchemeDetail rows that belong to one owner entity.
''' </summary>
Public Interface IDiscountSchemeDetailView
    Inherits IBaseChildView
End Interface
