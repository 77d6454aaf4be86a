Public Interface IStockItemAttributesComponentList
    Inherits IBaseChildEntity

#Region "Property"

    ''' <summary>
    ''' Double rather than Decimal, so quantities may carry binary rounding.
    ''' </summary>
    Property ActualQty() As Double
    'This object Property contains an Object having properties of ID and Name
    Property Godowns() As IGodown
    'This object Property contains an Object having properties of ID and Name
    Property Items() As IStockItemAttribute
    'ReadOnly Property
    ReadOnly Property View() As IStockItemAttributesComponentListView

#End Region

#Region "Subs"

    ''' <summary>
    ''' Takes a Boolean flag, not an ID like the excise Contains methods.
    ''' </summary>
    Function Contains(ByVal Include As Boolean) As Boolean


#End Region

End Interface
