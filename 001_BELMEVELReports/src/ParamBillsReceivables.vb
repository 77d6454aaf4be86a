''' <summary>
''' The options of the bills receivables report (IParamBillsReceivables), filled by its options dialog and read by
''' its report window and data builder.
''' </summary>
<Serializable()> _
Public Class ParamBillsReceivables
    Inherits ReportOptionsBase
    Implements IParamBillsReceivables

    ''' <summary>
    ''' Every member is auto-implemented and only stores what the options dialog sets; unset members
    ''' read False, 0 or Nothing, and because the class is Serializable each stored value must
    ''' itself be serializable for the object to serialize.
    ''' </summary>
    Public Property SortingMethod As ESORT_BILLSRECEIVABLES Implements IParamBillsReceivables.SortingMethod
    ''' <summary>
    ''' LedgerID is an Integer on the interface; sLedgerId further down is a separate String, and
    ''' neither is set from the other.
    ''' </summary>
    Public Property LedgerID As Integer Implements IParamBillsReceivables.LedgerID
    Public Property GroupID As Integer Implements IParamBillsReceivables.GroupID
    Public Property GroupName As String Implements IParamBillsReceivables.GroupName
    ''' <summary>
    ''' WindowID is a String on the interface, while strWindowID below is a separate Object-typed
    ''' store; the two are not linked.
    ''' </summary>
    Public Property WindowID As String Implements IParamBillsReceivables.WindowID
    Public Property LedgersUnderGroup As Boolean Implements IParamBillsReceivables.LedgersUnderGroup
    Public Property FromGroupInterest As Boolean Implements IParamBillsReceivables.FromGroupInterest
    Public Property FromLedgerOutStanding As Boolean Implements IParamBillsReceivables.FromLedgerOutStanding
    Public Property IsIntReceivable As Boolean Implements IParamBillsReceivables.IsIntReceivable
    Public Property IsBillsReceivables As Boolean Implements IParamBillsReceivables.IsBillsReceivables
    Public Property IsLedgerWise As Boolean Implements IParamBillsReceivables.IsLedgerWise
    Public Property IsForexGainLoss As Boolean Implements IParamBillsReceivables.IsForexGainLoss
    Public Property IsPendingBills As Boolean Implements IParamBillsReceivables.IsPendingBills
    Public Property IsOverdueBills As Boolean Implements IParamBillsReceivables.IsOverdueBills
    Public Property UseBillDate As Boolean Implements IParamBillsReceivables.UseBillDate
    Public Property PostDatedTrans As Boolean Implements IParamBillsReceivables.PostDatedTrans
    Public Property ShowDetailed As Boolean Implements IParamBillsReceivables.ShowDetailed
    Public Property ShowQtyInfo As Boolean Implements IParamBillsReceivables.ShowQtyInfo
    Public Property ShowOpeningBal As Boolean Implements IParamBillsReceivables.ShowOpeningBal
    Public Property ShowAgeWise As Boolean Implements IParamBillsReceivables.ShowAgeWise
    Public Property AgeCol As Integer Implements IParamBillsReceivables.AgeCol
    Public Property IsInterestReport As Boolean Implements IParamBillsReceivables.IsInterestReport
    Public Property IsOverrideParam As Boolean Implements IParamBillsReceivables.IsOverrideParam
    Public Property IsOverrideAdvParam As Boolean Implements IParamBillsReceivables.IsOverrideAdvParam
    Public Property SlabwiseInterestCalculation As Boolean Implements IParamBillsReceivables.SlabwiseInterestCalculation
    Public Property MethodOfAging As eAgeingAnalysis Implements IParamBillsReceivables.MethodOfAging
    ''' <summary>
    ''' Period keeps a two-dimensional array by reference, so changing the array's cells after
    ''' setting it also changes what this object returns.
    ''' </summary>
    Public Property Period As Integer(,) Implements IParamBillsReceivables.Period
    Public Property IsTDSReport As Boolean Implements IParamBillsReceivables.IsTDSReport
    ''' <summary>
    ''' The members from here on are outside IParamBillsReceivables and can be reached only through
    ''' the class; most are typed Object, so callers get no type checking on what they store or
    ''' read.
    ''' </summary>
    Public Property Ageing As Object
    Public Property DefCurrency As Object
    ''' <summary>
    ''' From and To are bracketed only because both are Visual Basic keywords.
    ''' </summary>
    Public Property [From] As Object
    Public Property IRateOfInterest As Object
    Public Property LedgerName As String
    Public Property [To] As Object
    Public Property lstDurationRanges As Object
    Public Property sLedgerId As String
    Public Property strCostCenterID As Object
    Public Property strHorFromDate As Object
    Public Property strHorReportName As String
    Public Property strHorToDate As Object
    Public Property strLedgerXML As Object
    Public Property strTransFilterXml As Object
    Public Property strWindowID As Object
End Class
