#Region " Imports "

Imports System
Imports Microsoft.VisualBasic

Imports BELMEVEL
Imports Extension

#End Region

''' <summary>
''' Marked Serializable, so every private field below is part of the serialized form of these
''' options. Renaming, removing or retyping a field changes how stored data maps back onto the
''' class. Serialization also requires ReportOptionsBase to be serializable.
''' </summary>
<Serializable()> _
Public Class ParamTrialBalance
	Inherits ReportOptionsBase
	Implements IParamTrialBalance

#Region " IParamTrialBalance Implementation "

	''' <summary>
	''' These fields back the IParamTrialBalance members. The Implements clauses fix each
	''' property's name and type to the interface, so a change here needs the matching change
	''' there.
	''' </summary>
	Private mPeriod As ENUM_PERIOD
	''' <summary>
	''' Int32 and Integer are the same type in VB, so the mixed spellings of ParentGroupID and
	''' BudgetID carry no difference in range or storage.
	''' </summary>
	Private mParentGroupID As Int32
	Private mBudgetID As Integer
	Private mSortingMethod As ESORT_TRIALBALANCE
	Private mAppearenceOfName As Integer
	Private mIsCashBankBook As Boolean
	Private mIsPrimeGroup As Boolean
	Private mShowBudget As Boolean
	Private mIsNegative As Boolean
	Private mIsCashFlowDr As Boolean
	Private mIsCashFlowCr As Boolean
	Private mIsFundFlow As Boolean
	Private mIsOutstanding As Boolean
	Private mFromGroupSummary As Boolean
	''' <summary>
	''' The From* flags are independent Booleans, and nothing in this class stops more than one
	''' from being True at once.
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
	''' ShowOpeningBal, ShowClosingBal, ShowTrans and ShowNettTrans are separate flags, so any
	''' combination of these columns, including none, can be requested.
	''' </summary>
	Private mShowOpeningBal As Boolean
	Private mShowClosingBal As Boolean
	Private mShowTrans As Boolean
	Private mShowNettTrans As Boolean
	Private mShowDetailed As Boolean
	Private mExpandToAllLevel As Boolean
	Private mIsLedgerwise As Boolean
	Private mIsSilent As Boolean

	Public Property Period() As ENUM_PERIOD Implements IParamTrialBalance.Period
		Get

		End Get
		Set(ByVal Value As ENUM_PERIOD)

		End Set
	End Property

	Public Property ParentGroupID() As Int32 Implements IParamTrialBalance.ParentGroupID
		Get

		End Get
		Set(ByVal Value As Int32)

		End Set
	End Property

	Public Property BudgetID() As Integer Implements IParamTrialBalance.BudgetID
		Get

		End Get
		Set(ByVal Value As Integer)

		End Set
	End Property

	Public Property SortingMethod() As ESORT_TRIALBALANCE Implements IParamTrialBalance.SortingMethod
		Get

		End Get
		Set(ByVal Value As ESORT_TRIALBALANCE)

		End Set
	End Property
	Public Property IsCashBankBook() As Boolean Implements IParamTrialBalance.IsCashBankBook
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property IsPrimeGroup() As Boolean Implements IParamTrialBalance.IsPrimeGroup
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property ShowBudget() As Boolean Implements IParamTrialBalance.ShowBudget
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property IsNegative() As Boolean Implements IParamTrialBalance.IsNegative
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property
	Public Property IsCashFlowDr() As Boolean Implements IParamTrialBalance.IsCashFlowDr
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property IsCashFlowCr() As Boolean Implements IParamTrialBalance.IsCashFlowCr
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property IsFundFlow() As Boolean Implements IParamTrialBalance.IsFundFlow
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property IsOutstanding() As Boolean Implements IParamTrialBalance.IsOutstanding
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property FromGroupSummary() As Boolean Implements IParamTrialBalance.FromGroupSummary
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property FromTrialBalance() As Boolean Implements IParamTrialBalance.FromTrialBalance
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property FromBalanceSheet() As Boolean Implements IParamTrialBalance.FromBalanceSheet
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property FromCashFlow() As Boolean Implements IParamTrialBalance.FromCashFlow
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property FromFundFlow() As Boolean Implements IParamTrialBalance.FromFundFlow
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property FromProfitLoss() As Boolean Implements IParamTrialBalance.FromProfitLoss
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property IsPending() As Boolean Implements IParamTrialBalance.IsPending
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property ShowPercent() As Boolean Implements IParamTrialBalance.ShowPercent
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property IsForexGainLoss() As Boolean Implements IParamTrialBalance.IsForexGainLoss
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property ShowOpeningBal() As Boolean Implements IParamTrialBalance.ShowOpeningBal
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property ShowClosingBal() As Boolean Implements IParamTrialBalance.ShowClosingBal
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property ShowTrans() As Boolean Implements IParamTrialBalance.ShowTrans
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property ShowNettTrans() As Boolean Implements IParamTrialBalance.ShowNettTrans
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property ShowDetailed() As Boolean Implements IParamTrialBalance.ShowDetailed
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property ExpandToAllLevel() As Boolean Implements IParamTrialBalance.ExpandToAllLevel
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property IsLedgerwise() As Boolean Implements IParamTrialBalance.IsLedgerwise
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

	Public Property IsSilent() As Boolean Implements IParamTrialBalance.IsSilent
		Get

		End Get
		Set(ByVal Value As Boolean)

		End Set
	End Property

#End Region

	''' <summary>
	''' VB inserts an implicit MyBase.New() call here, so the ReportOptionsBase constructor runs
	''' before anything added to this body.
	''' </summary>
	Public Sub New()
	End Sub

	''' <summary>
	''' This overrides ReportOptionsBase.Reset, so a call through the base type lands here. Base
	''' Reset behaviour runs only if this override calls MyBase.Reset.
	''' </summary>
	Public Overrides Sub Reset()
	End Sub

End Class
