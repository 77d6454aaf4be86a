' Adds one Integer StockItemID to the IDisplayOptions members.
Option Strict Off
Option Explicit On
#Region "ParaExciseStockRegister"
Public Interface IParamExciseStockRegister
    Inherits IDisplayOptions

    Property StockItemID() As Integer

End Interface

#End Region
