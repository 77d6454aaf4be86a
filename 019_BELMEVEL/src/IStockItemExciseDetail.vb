''' <summary>
''' Child row shaped like the attribute excise detail: duty type, rate, calculation method, a
''' read-only view of its own type and a Contains query taking an integer ID.
''' </summary>
Public Interface IStockItemExciseDetail
    Inherits IBaseChildEntity
#Region "Property"

    'Enumeration
    Property TypeOfDutyID() As eExciseTypeOfDuty

    Property RateOfDuty() As Decimal
    'Enumeration
    Property MethodOfCalculation() As eMethodOfExciseCalculation

    'ReadOnly Property
    ReadOnly Property View() As IStockItemExciseDetailView

#End Region

#Region "Subs"


    Function Contains(ByVal ID As Integer) As Boolean

#End Region

End Interface
