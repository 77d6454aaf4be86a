''' <summary>
''' Master view over cost-centre classes that also creates new ICostCentreClass instances.
''' </summary>
Public Interface ICostCentreClassView
    Inherits IBaseMasterView

    Function CreateCostCentreClass() As ICostCentreClass

End Interface
