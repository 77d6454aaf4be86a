''' <summary>
''' The options of the cost category report (IParamCostCategory), filled by its options dialog and read by
''' its report window and data builder.
''' </summary>
<Serializable()> _
Public Class ParamCostCategory
    Inherits ReportOptionsBase
    Implements IParamCostCategory

    ''' <summary>
    ''' Every property in this class implements a member of IParamCostCategory, so code that sees
    ''' the options only through that interface can read and set each one. The integer IDs start at
    ''' 0, and CentreName, total and WindowID start at Nothing.
    ''' </summary>
    Public Property ParentCategoryID As Integer Implements IParamCostCategory.ParentCategoryID
    Public Property IsPrimeGroup As Boolean Implements IParamCostCategory.IsPrimeGroup
    Public Property IsCentreDetail As Boolean Implements IParamCostCategory.IsCentreDetail
    Public Property ParentCentreID As Integer Implements IParamCostCategory.ParentCentreID
    Public Property ChildCentreID As Integer Implements IParamCostCategory.ChildCentreID
    Public Property CentreName As String Implements IParamCostCategory.CentreName
    ''' <summary>
    ''' IsLedgerBreakUp, IsGroupBreakUp and IsStockItemBreakUp are independent flags. Nothing in
    ''' this class stops more than one from being True at once.
    ''' </summary>
    Public Property IsLedgerBreakUp As Boolean Implements IParamCostCategory.IsLedgerBreakUp
    Public Property IsGroupBreakUp As Boolean Implements IParamCostCategory.IsGroupBreakUp
    Public Property CriteriaID As Integer Implements IParamCostCategory.CriteriaID
    Public Property BudgetID As Integer Implements IParamCostCategory.BudgetID
    Public Property IsCategorySummary As Boolean Implements IParamCostCategory.IsCategorySummary
    Public Property ShowPercent As Boolean Implements IParamCostCategory.ShowPercent
    Public Property ShowBudget As Boolean Implements IParamCostCategory.ShowBudget
    Public Property ShowOpeningBal As Boolean Implements IParamCostCategory.ShowOpeningBal
    Public Property ShowClosingBal As Boolean Implements IParamCostCategory.ShowClosingBal
    Public Property ShowTrans As Boolean Implements IParamCostCategory.ShowTrans
    Public Property ShowNettTrans As Boolean Implements IParamCostCategory.ShowNettTrans
    Public Property ShowDetailed As Boolean Implements IParamCostCategory.ShowDetailed
    Public Property ExpandToAllLevel As Boolean Implements IParamCostCategory.ExpandToAllLevel
    ''' <summary>
    ''' total stores a reference to the caller's Decimal array. Changing that array's elements after
    ''' assigning it changes what these options hold. It is Nothing until assigned, so a reader must
    ''' check it before indexing.
    ''' </summary>
    Public Property total As Decimal() Implements IParamCostCategory.total
    Public Property IsStockItemBreakUp As Boolean Implements IParamCostCategory.IsStockItemBreakUp
    Public Property WindowID As String Implements IParamCostCategory.WindowID
End Class
