''' <summary>
''' Child row of a stock item that links to one attribute and carries an integer category ID.
''' </summary>
Public Interface IStockItemAttributeDetail
    Inherits IBaseChildEntity

#Region "Properties"
    Property CategoryID() As Integer
    Property Attribute() As IAttributes
#End Region
#Region "Views"
    ReadOnly Property View() As IStockItemAttributeDetailView
#End Region

End Interface
