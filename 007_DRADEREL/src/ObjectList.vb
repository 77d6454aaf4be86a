''' <summary>
''' A plain list of the voucher's child objects (item lines, batch lines, cost allocations).
''' </summary>
<Serializable()> Public Class ObjectList(Of T)
    Inherits List(Of T)
End Class
