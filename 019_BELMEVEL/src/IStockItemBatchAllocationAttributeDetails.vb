''' <summary>
''' Attribute combination within a batch: a string-to-string dictionary of attributes with its own
''' Quantity and RateOfMRP.
''' </summary>
Public Interface IStockItemBatchAllocationAttributeDetails
    Inherits IBaseChildEntity

#Region "Properties"
    Property Attributes() As Dictionary(Of String, String)
    Property Quantity() As Decimal
    Property RateOfMRP() As Decimal
#End Region


#Region "Views"
    ReadOnly Property View() As IStockItemBatchAllocationAttributeDetailsView
#End Region

End Interface
