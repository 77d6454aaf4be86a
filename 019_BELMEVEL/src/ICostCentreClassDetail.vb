''' <summary>
''' Detail row of a cost-centre class that gives a cost category, a cost centre and its percentage.
''' </summary>
Public Interface ICostCentreClassDetail
    Inherits IBaseChildEntity

    Property CostCategory() As ICostCategory
    Property CostCentre() As ICostCentre
    Property Percentage() As Decimal
    ReadOnly Property View() As ICostCentreClassDetailView

End Interface
