''' <summary>
''' Two parallel settings, one for the reorder level and one for the minimum order. Each has a base
''' value, a period length and period unit, a flag for taking the higher value, and a rounding
''' method with its limit.
''' </summary>
Public Interface IReorderLevel
    Inherits IBaseMasterEntity


    'For reorderbase
    Property ReorderBase() As Decimal
    Property ReOrderPeriodLength() As Integer
    Property ReOrderPeriod() As eReOrderPeriod
    Property ReOrderAsHigher() As Boolean
    Property ReOrderRoundType() As eRoundingMethods
    Property ReOrderRoundLimit() As Decimal

    'For mininumn orderbase
    Property MinimumOrderBase() As Decimal
    Property MinOrderPeriodLength() As Integer
    Property MinOrderPeriod() As eReOrderPeriod
    Property MinOrderAsHigher() As Boolean
    Property MinOrderRoundType() As eRoundingMethods
    Property MinOrderRoundLimit() As Decimal

End Interface
