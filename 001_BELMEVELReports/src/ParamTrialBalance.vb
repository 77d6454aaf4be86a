' Holds the choices for one report as a serializable options object: a period, a parent group ID,
' a budget ID, a sort method and a set of on/off flags. Each value lives in a private field that
' its matching property reads and writes directly, with no checks, conversion or side effects, so
' a caller always gets back exactly what was last set. The class fulfils IParamTrialBalance
' through these properties and inherits its remaining option state from ReportOptionsBase.
' Properties can be set in any order, and a fresh instance starts with every field at its type
' default.
#Region " Imports "

Imports System
Imports Microsoft.VisualBasic

Imports BELMEVEL
Imports Extension

#End Region

''' <summary>
''' Marked Serializable so the runtime can serialize instances field by field; the private field
''' names and types below are part of that serialized shape, so renaming or retyping one changes
''' what older serialized data maps onto.
''' </summary>
<Serializable()> _
Public Class ParamTrialBalance
	Inherits ReportOptionsBase
	Implements IParamTrialBalance

#Region " IParamTrialBalance Implementation "

	''' <summary>
	''' Enum-typed, so it starts at underlying value 0, and the setter accepts any ENUM_PERIOD
	''' value, including one outside the named members, because nothing checks it.
	''' </summary>
	Private mPeriod As ENUM_PERIOD
	''' <summary>
	''' Int32 and Integer are the same type in VB, so ParentGroupID and BudgetID behave alike: both
	''' default to 0 and accept any 32-bit value, negatives included.
	''' </summary>
	Private mParentGroupID As Int32
	Private mBudgetID As Integer
	Private mSortingMethod As ESORT_TRIALBALANCE
	Private mAppearenceOfName As Integer
	''' <summary>
	''' Each Boolean from here down defaults to False and is read and written only through its own
	''' property; no setter touches another field.
	''' </summary>
	Private mIsCashBankBook As Boolean
	Private mIsPrimeGroup As Boolean
	Private mShowBudget As Boolean
	Private mIsNegative As Boolean
	''' <summary>
	''' IsCashFlowDr and IsCashFlowCr are separate fields, so both can be True or both False at
	''' once; nothing here ties them together.
	''' </summary>
	Private mIsCashFlowDr As Boolean
	Private mIsCashFlowCr As Boolean
	Private mIsFundFlow As Boolean
	Private mIsOutstanding As Boolean
	Private mFromGroupSummary As Boolean
	''' <summary>
	''' The five From flags are independent too: setting one does not clear the others, so any
	''' combination of them can be True.
	''' </summary>
	Private mFromTrialBalance As Boolean
	Private mFromBalanceSheet As Boolean
	Private mFromCashFlow As Boolean
	Private mFromFundFlow As Boolean
	Private mFromProfitLoss As Boolean
	Private mIsPending As Boolean
	Private mShowPercent As Boolean
	Private mIsForexGainLoss As Boolean
	''' <summary>
	''' These balance and transaction flags also combine freely; for example, ShowTrans and
	''' ShowNettTrans may both be True.
	''' </summary>
	Private mShowOpeningBal As Boolean
	Private mShowClosingBal As Boolean
	Private mShowTrans As Boolean
	Private mShowNettTrans As Boolean
	Private mShowDetailed As Boolean
	Private mExpandToAllLevel As Boolean
	Private mIsLedgerwise As Boolean
	Private mIsSilent As Boolean

	''' <summary>
	''' Like every property in this region, a direct pass-through to its backing field that also
	''' serves the same-named IParamTrialBalance member, so interface callers and class callers see
	''' one value.
	''' </summary>
	Public Property Period() As ENUM_PERIOD Implements IParamTrialBalance.Period
		Get
			Return mPeriod
		End Get
		Set(ByVal Value As ENUM_PERIOD)
			mPeriod = Value
		End Set
	End Property

	Public Property ParentGroupID() As Int32 Implements IParamTrialBalance.ParentGroupID
		Get
			Return mParentGroupID
		End Get
		Set(ByVal Value As Int32)
			mParentGroupID = Value
		End Set
	End Property

	Public Property BudgetID() As Integer Implements IParamTrialBalance.BudgetID
		Get
			Return mBudgetID
		End Get
		Set(ByVal Value As Integer)
			mBudgetID = Value
		End Set
	End Property

	Public Property SortingMethod() As ESORT_TRIALBALANCE Implements IParamTrialBalance.SortingMethod
		Get
			Return mSortingMethod
		End Get
		Set(ByVal Value As ESORT_TRIALBALANCE)
			mSortingMethod = Value
		End Set
	End Property
	Public Property IsCashBankBook() As Boolean Implements IParamTrialBalance.IsCashBankBook
		Get
			Return mIsCashBankBook
		End Get
		Set(ByVal Value As Boolean)
			mIsCashBankBook = Value
		End Set
	End Property

	Public Property IsPrimeGroup() As Boolean Implements IParamTrialBalance.IsPrimeGroup
		Get
			Return mIsPrimeGroup
		End Get
		Set(ByVal Value As Boolean)
			mIsPrimeGroup = Value
		End Set
	End Property

	Public Property ShowBudget() As Boolean Implements IParamTrialBalance.ShowBudget
		Get
			Return mShowBudget
		End Get
		Set(ByVal Value As Boolean)
			mShowBudget = Value
		End Set
	End Property

	Public Property IsNegative() As Boolean Implements IParamTrialBalance.IsNegative
		Get
			Return mIsNegative
		End Get
		Set(ByVal Value As Boolean)
			mIsNegative = Value
		End Set
	End Property
	Public Property IsCashFlowDr() As Boolean Implements IParamTrialBalance.IsCashFlowDr
		Get
			Return mIsCashFlowDr
		End Get
		Set(ByVal Value As Boolean)
			mIsCashFlowDr = Value
		End Set
	End Property

	Public Property IsCashFlowCr() As Boolean Implements IParamTrialBalance.IsCashFlowCr
		Get
			Return mIsCashFlowCr
		End Get
		Set(ByVal Value As Boolean)
			mIsCashFlowCr = Value
		End Set
	End Property

	Public Property IsFundFlow() As Boolean Implements IParamTrialBalance.IsFundFlow
		Get
			Return mIsFundFlow
		End Get
		Set(ByVal Value As Boolean)
			mIsFundFlow = Value
		End Set
	End Property

	Public Property IsOutstanding() As Boolean Implements IParamTrialBalance.IsOutstanding
		Get
			Return mIsOutstanding
		End Get
		Set(ByVal Value As Boolean)
			mIsOutstanding = Value
		End Set
	End Property

	Public Property FromGroupSummary() As Boolean Implements IParamTrialBalance.FromGroupSummary
		Get
			Return mFromGroupSummary
		End Get
		Set(ByVal Value As Boolean)
			mFromGroupSummary = Value
		End Set
	End Property

	Public Property FromTrialBalance() As Boolean Implements IParamTrialBalance.FromTrialBalance
		Get
			Return mFromTrialBalance
		End Get
		Set(ByVal Value As Boolean)
			mFromTrialBalance = Value
		End Set
	End Property

	Public Property FromBalanceSheet() As Boolean Implements IParamTrialBalance.FromBalanceSheet
		Get
			Return mFromBalanceSheet
		End Get
		Set(ByVal Value As Boolean)
			mFromBalanceSheet = Value
		End Set
	End Property

	Public Property FromCashFlow() As Boolean Implements IParamTrialBalance.FromCashFlow
		Get
			Return mFromCashFlow
		End Get
		Set(ByVal Value As Boolean)
			mFromCashFlow = Value
		End Set
	End Property

	Public Property FromFundFlow() As Boolean Implements IParamTrialBalance.FromFundFlow
		Get
			Return mFromFundFlow
		End Get
		Set(ByVal Value As Boolean)
			mFromFundFlow = Value
		End Set
	End Property

	Public Property FromProfitLoss() As Boolean Implements IParamTrialBalance.FromProfitLoss
		Get
			Return mFromProfitLoss
		End Get
		Set(ByVal Value As Boolean)
			mFromProfitLoss = Value
		End Set
	End Property

	Public Property IsPending() As Boolean Implements IParamTrialBalance.IsPending
		Get
			Return mIsPending
		End Get
		Set(ByVal Value As Boolean)
			mIsPending = Value
		End Set
	End Property

	Public Property ShowPercent() As Boolean Implements IParamTrialBalance.ShowPercent
		Get
			Return mShowPercent
		End Get
		Set(ByVal Value As Boolean)
			mShowPercent = Value
		End Set
	End Property

	Public Property IsForexGainLoss() As Boolean Implements IParamTrialBalance.IsForexGainLoss
		Get
			Return mIsForexGainLoss
		End Get
		Set(ByVal Value As Boolean)
			mIsForexGainLoss = Value
		End Set
	End Property

	Public Property ShowOpeningBal() As Boolean Implements IParamTrialBalance.ShowOpeningBal
		Get
			Return mShowOpeningBal
		End Get
		Set(ByVal Value As Boolean)
			mShowOpeningBal = Value
		End Set
	End Property

	Public Property ShowClosingBal() As Boolean Implements IParamTrialBalance.ShowClosingBal
		Get
			Return mShowClosingBal
		End Get
		Set(ByVal Value As Boolean)
			mShowClosingBal = Value
		End Set
	End Property

	Public Property ShowTrans() As Boolean Implements IParamTrialBalance.ShowTrans
		Get
			Return mShowTrans
		End Get
		Set(ByVal Value As Boolean)
			mShowTrans = Value
		End Set
	End Property

	Public Property ShowNettTrans() As Boolean Implements IParamTrialBalance.ShowNettTrans
		Get
			Return mShowNettTrans
		End Get
		Set(ByVal Value As Boolean)
			mShowNettTrans = Value
		End Set
	End Property

	Public Property ShowDetailed() As Boolean Implements IParamTrialBalance.ShowDetailed
		Get
			Return mShowDetailed
		End Get
		Set(ByVal Value As Boolean)
			mShowDetailed = Value
		End Set
	End Property

	Public Property ExpandToAllLevel() As Boolean Implements IParamTrialBalance.ExpandToAllLevel
		Get
			Return mExpandToAllLevel
		End Get
		Set(ByVal Value As Boolean)
			mExpandToAllLevel = Value
		End Set
	End Property

	Public Property IsLedgerwise() As Boolean Implements IParamTrialBalance.IsLedgerwise
		Get
			Return mIsLedgerwise
		End Get
		Set(ByVal Value As Boolean)
			mIsLedgerwise = Value
		End Set
	End Property

	Public Property IsSilent() As Boolean Implements IParamTrialBalance.IsSilent
		Get
			Return mIsSilent
		End Get
		Set(ByVal Value As Boolean)
			mIsSilent = Value
		End Set
	End Property

#End Region

	''' <summary>
	''' Leaves every field at its default; VB still runs the parameterless ReportOptionsBase
	''' constructor implicitly before this empty body.
	''' </summary>
	Public Sub New()
	End Sub

	Public Overrides Sub Reset()
	End Sub

End Class
