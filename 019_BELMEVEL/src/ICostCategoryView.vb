''' <summary>
''' Master view over cost categories that also creates new ICostCategory instances.
''' </summary>
Public Interface ICostCategoryView
    Inherits IBaseMasterView

    Function CreateCostCategory() As ICostCategory

End Interface
