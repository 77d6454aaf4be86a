' Options for a cost category report: the parent category and centres by ID, which break-up to
' show (ledger, group or stock item), budget and criteria IDs, balance and transaction flags, and
' a window ID.
Option Strict Off
Option Explicit On
#Region " IParamCostCategory "
Public Interface IParamCostCategory

    Inherits IDisplayOptions
    Property ParentCategoryID() As Integer
    Property IsPrimeGroup() As Boolean
    Property IsCentreDetail() As Boolean
    Property ParentCentreID() As Integer
    Property ChildCentreID() As Integer
    Property CentreName() As String
    Property IsLedgerBreakUp() As Boolean
    Property IsGroupBreakUp() As Boolean
    Property CriteriaID() As Integer
    Property BudgetID() As Integer
    Property IsCategorySummary() As Boolean
    Property ShowPercent() As Boolean
    Property ShowBudget() As Boolean
    Property ShowOpeningBal() As Boolean
    Property ShowClosingBal() As Boolean
    Property ShowTrans() As Boolean
    Property ShowNettTrans() As Boolean
    Property ShowDetailed() As Boolean
    Property ExpandToAllLevel() As Boolean
    ''' <summary>
    ''' A Decimal array, unlike every other member here; its length is set by whoever assigns it.
    ''' </summary>
    Property total() As Decimal()
    Property IsStockItemBreakUp() As Boolean
    Property WindowID() As String

End Interface

#End Region
