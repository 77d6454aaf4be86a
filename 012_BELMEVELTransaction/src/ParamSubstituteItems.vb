Imports UtilityLibrary
''' <summary>
''' Carries a stock item, its substitute and quantity details; fields are plain public values.
''' </summary>
Public Class ParamSubstituteItems
    Public StockItemID As Integer
    Public SubstituteStockItemName As String
    Public SubstituteStockItemID As Integer
    Public IsAddMode As Boolean
    Public ActualQty As Decimal
    Public voucher As DRADEREL.Voucher
    Public Rate As Decimal

End Class
