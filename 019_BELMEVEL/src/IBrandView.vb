''' <summary>
''' Master view over brands that also creates new IBrand instances.
''' </summary>
Public Interface IBrandView
    Inherits IBaseMasterView

    Function CreateBrand() As IBrand

End Interface
