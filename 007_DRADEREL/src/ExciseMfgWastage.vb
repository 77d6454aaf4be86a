Imports BELMEVEL

''' <summary>
''' Wastage of an excise manufacturing issue batch: the quantity adjusted against the issue and the
''' wastage recorded on it.
''' </summary>
<Serializable()> Public Class ExciseMfgWastage
    Inherits BaseChildEntity
    Implements IExciseMfgWastage

    Public Property IssueBatchID As Integer Implements IExciseMfgWastage.IssueBatchID
    Public Property Adjusted_Qty As Decimal Implements IExciseMfgWastage.Adjusted_Qty
    Public Property Wastage As Decimal Implements IExciseMfgWastage.Wastage
    Public ReadOnly Property AvailableQty As Decimal Implements IExciseMfgWastage.AvailableQty
    Public ReadOnly Property ConsumedQty As Decimal Implements IExciseMfgWastage.ConsumedQty

End Class
