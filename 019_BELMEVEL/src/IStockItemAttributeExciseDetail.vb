''' <summary>
''' One child row of a stock item attribute's excise table, made through CreateExciseDetailsRow:
''' duty type, rate, calculation method, a read-only view and a Contains query taking an integer ID.
''' </summary>
Public Interface IStockItemAttributeExciseDetail
    Inherits IBaseChildEntity
#Region "Property"

    'Enumeration
    Property TypeOfDutyID() As eExciseTypeOfDuty

    Property RateOfDuty() As Decimal
    'Enumeration
    Property MethodOfCalculation() As eMethodOfExciseCalculation

    'ReadOnly Property
    ReadOnly Property View() As IStockItemAttributeExciseDetailView

#End Region

#Region "Subs"


    Function Contains(ByVal ID As Integer) As Boolean

#End Region

End Interface
