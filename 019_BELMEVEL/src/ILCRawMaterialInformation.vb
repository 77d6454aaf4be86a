''' <summary>
''' A raw-material line of an LC indent: a stock item with quantity, unit, rate and amount.
''' </summary>
Public Interface ILCRawMaterialInformation
    Inherits IBaseChildEntity

    Property DescriptionOfGoods() As IStockItem
    Property Quantity() As Decimal
    Property Unit() As IUnitOfMeasure
    Property Rate() As Decimal
    Property Amount() As Decimal

    ReadOnly Property View() As ILCRawMaterialInformationView

End Interface
