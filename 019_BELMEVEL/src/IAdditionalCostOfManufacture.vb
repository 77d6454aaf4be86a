''' <summary>
''' Child row that ties a ledger to a rate, a total amount and a per-unit amount as an added
''' manufacturing cost.
''' </summary>
Public Interface IAdditionalCostOfManufacture

    Inherits IBaseChildEntity

    Property Ledger() As ILedger
    Property Rate() As Decimal
    Property Amount() As Decimal
    Property AmountPerUnit() As Decimal
    ReadOnly Property View() As IAdditionalCostOfManufactureView

End Interface
