''' <summary>
''' Child row holding a dated rate and a purchase flag, with a read-only view and a Contains query
''' taking a date.
''' </summary>
Public Interface IStockItemAttributesValueList
    Inherits IBaseChildEntity
#Region "Property"

    Property OnDate() As Date
    Property Purchase() As Boolean
    Property Rate() As Decimal
    ReadOnly Property View() As IStockItemAttributesValueListView

#End Region

#Region "Subs"

    Function Contains(ByVal ApplicableFrom As Date) As Boolean


#End Region

End Interface
