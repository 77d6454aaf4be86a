' Declares the same members, names and types as IParamAnnexure1, but as a separate interface, so
' an object built for one does not convert to the other unless its class implements both.
Option Strict Off
Option Explicit On
#Region " IParamAnnexure2 "
Public Interface IParamAnnexure2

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
