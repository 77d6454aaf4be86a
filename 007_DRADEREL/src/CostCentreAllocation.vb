Imports BELMEVEL

''' <summary>
''' The share of a cost category line that goes to one cost centre.
''' </summary>
<Serializable()> Public Class CostCentreAllocation
    Inherits BaseChildEntity
    Implements ICostCentreAllocation

    Public Property Amount As Decimal Implements ICostCentreAllocation.Amount
    Public Property Name As String Implements ICostCentreAllocation.Name
    Public Property Quantity As Decimal Implements ICostCentreAllocation.Quantity
    Public Property CostCentreAccount As ICostCentre Implements ICostCentreAllocation.CostCentreAccount
    Public Property CategoryID As Integer
    Public Property DeemedPositive As Boolean
    Public Property IsNormalCalculationsSet As Boolean

End Class
