' Defines the options for a stock-item report on top of IDisplayOptions: the item by ID and name,
' an Integer period, and flags choosing columns, layout and balance details.
Option Strict Off
Option Explicit On
#Region " IParamAnnexure1 "
Public Interface IParamAnnexure1

    Inherits IDisplayOptions
    Property StockItemID() As Integer
    Property StockItemName() As String
    Property Period() As Integer
    Property ShowGoodsIn() As Boolean
    Property ShowGoodsOut() As Boolean
    Property ShowClosingBalance() As Boolean
    Property ShowVertical() As Boolean
    Property ShowQty() As Boolean
    Property ShowValue() As Boolean
    Property IsCompoundUnit() As Boolean
    Property ShowAverageDetails() As Boolean

    Property IsHighestAndLowestBalance() As Boolean


End Interface

#End Region
