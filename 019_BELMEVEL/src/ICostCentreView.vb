''' <summary>
''' Master view over cost centres that creates new ones and finds one by name.
''' </summary>
Public Interface ICostCentreView
    Inherits IBaseMasterView

    Function CreateCostCentre() As ICostCentre
    Function GetCostCentreByName(ByVal name As String) As ICostCentre

End Interface
