''' <summary>
''' Trader excise duty row for a stock item: duty type, rate and calculation method. It mirrors
''' IStockItemExciseManufacturingDetail member for member.
''' </summary>
Public Interface IStockItemTraderExciseDetail
    Inherits IBaseChildEntity
#Region "Properties"
    Property TypeOfDuty() As IExciseTypeOfDuty
    Property RateOfDuty() As Decimal
    Property MethodOfCalculation() As eMethodOfExciseCalculation
#End Region

#Region "View"
    ReadOnly Property View() As IStockItemTraderExciseDetailView
#End Region

#Region "Methods"
    Function Contains(ByVal ID As Integer) As Boolean
#End Region
End Interface
