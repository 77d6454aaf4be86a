''' <summary>
''' Calculation methods numbered 1 to 11 with no member for 0, so a zeroed value matches none of
''' them.
''' </summary>
Public Enum eTypeOfCalculations
    AsAdditionalExcise = 1
    AsAFlatRate = 2
    AsSurcharge = 3
    AsTotalAmountRounding = 4
    AsUserDefinedValue = 5
    BasedOnQuantity = 6
    OnCurrentSubTotal = 7
    OnItemRate = 8
    OnTotalSales = 9
    OnVATRate = 10
    OnSATRate = 11
End Enum
