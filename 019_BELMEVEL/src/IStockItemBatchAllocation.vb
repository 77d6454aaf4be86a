''' <summary>
''' Child row for one batch of a stock item. It holds the batch's dates, godown and opening
''' quantity, value and rate. Its serial numbers and attribute details are nested lists read and
''' created through the row itself.
''' </summary>
Public Interface IStockItemBatchAllocation
    Inherits IBaseChildEntity
#Region "Properties"
    Property ExpiryDate() As Date
    Property Batch() As String
    Property ManufacturingDate() As Date
    Property OpeningBalance() As Decimal
    Property OpeningValue() As Decimal
    Property OpeningRate() As Decimal
    Property Godowns() As IGodown
    ''' <summary>
    ''' A string, kept beside the Date-typed ExpiryDate.
    ''' </summary>
    Property ExpiryPeriod() As String
    ''' <summary>
    ''' Opening quantities in the second and third units, matching IStockItem.Unit2 and Unit3 by
    ''' name.
    ''' </summary>
    Property OpeningBalance_Unit2() As Decimal
    Property OpeningBalance_Unit3() As Decimal
    ''' <summary>True when the item has an additional unit (set by the extra-units screen).</summary>
    Property HAS_ADDITIONAL_UNIT() As Boolean
#End Region

#Region "Views"
    ReadOnly Property View() As IStockItemBatchAllocationView
#End Region
#Region "Methods"
    Function Contains(ByVal ID As Integer) As Boolean
#End Region
#Region "SerialNo"
    ''' <summary>
    ''' Serial numbers are reached through the batch row, not through the stock item.
    ''' </summary>
    ReadOnly Property SerialNo() As ISerialNoView
    Function CreateSerialNoRow() As ISerialNo
#End Region

#Region "AttributeDetails"
    ''' <summary>
    ''' Attribute combinations for this batch, each with its own quantity.
    ''' </summary>
    ReadOnly Property AttributeDetails() As IStockItemBatchAllocationAttributeDetailsView
    Function CreateAttributeDetailsRow() As IStockItemBatchAllocationAttributeDetails
#End Region

End Interface
