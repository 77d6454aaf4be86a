''' <summary>
''' Master view over discount schemes that also creates new IDiscountScheme instances.
''' </summary>
Public Interface IDiscountSchemeView
    Inherits IBaseMasterView

    Function CreateDiscountScheme() As IDiscountScheme
End Interface
