' Holds codes for valuation methods, field positions for voucher data and keys for stock summary
' values.
Option Strict On
Option Explicit On 

Namespace StockValuation
''' <summary>
''' Values are explicit and neither contiguous nor in declaration order, so code must compare
''' against members rather than assume a 0 to 7 range.
''' </summary>
Public Enum eValuationMethod
    ZeroCost = 0
    AverageCost = 1
    FIFO = 2
    LastPurchaseCost = 3
    LIFO = 4
    [Default] = 100
    InwardMinusOutward = 10
    StandardCost = 7
End Enum

Public Enum eFieldNames
    Godown = 0
    BatchName = 1
    VoucherDate = 2
    CostingMethod = 3
    StockItemID = 4
    ActualQuantity = 5
    Rate = 6
    Amount = 7
    TrackingNumber = 8
End Enum

Public Enum eSummary
    ClosingQuantity = 0
    ClosingAmount = 1
    InwardQuantity = 2
    InwardAmount = 3
    OutwardQuantity = 4
    OutwardAmount = 5
    OpeningQuantity = 6
    OpeningAmount = 7

    'Data Members
    CostingMethod
    ''' <summary>
    ''' Members without explicit values continue from OpeningAmount = 7, so CostingMethod is 8, this
    ''' is 9, and QtyOnHand ends at 15.
    ''' </summary>
    LastPurchaseRate
    Consumption
    Symbol
    DecimalPlaces
    Rates
    Amount
    QtyOnHand
End Enum
End Namespace
