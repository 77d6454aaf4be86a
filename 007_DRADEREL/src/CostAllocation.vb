''' <summary>
''' The cost allocation of an inventory line: Add holds the cost category allocation entered on the
''' cost allocation form (Nothing until one is accepted).
''' </summary>
<Serializable()> Public Class CostAllocation
    Public Property Add As CategoryAllocation
End Class
