''' <summary>
''' Excise manufacturing duty row for a stock item: duty type, rate and calculation method, with an
''' ID-based Contains check. It has the same members as IStockItemTraderExciseDetail.
''' </summary>
Public Interface IStockItemExciseManufacturingDetail
    Inherits IBaseChildEntity
#Region "Properties"
    Property TypeOfDuty() As IExciseTypeOfDuty
    Property RateOfDuty() As Decimal
    Property MethodOfCalculation() As eMethodOfExciseCalculation
#End Region

#Region "View"
    ReadOnly Property View() As IStockItemExciseManufacturingDetailView
#End Region

#Region "Methods"
    Function Contains(ByVal ID As Integer) As Boolean
#End Region
End Interface
