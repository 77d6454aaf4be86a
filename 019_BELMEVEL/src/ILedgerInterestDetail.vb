''' <summary>
''' An interest setting row, reachable from a ledger or from one of its bills. It holds a bill ID,
''' rate and round limit (both Double, unlike the Decimal amounts elsewhere), what the rate applies
''' on and from, a date range, style, balance type and rounding method.
''' </summary>
Public Interface ILedgerInterestDetail
	Inherits IBaseChildEntity

#Region "Properties"

	Property BillID() As Integer

	Property RoundLimit() As Double

	Property InterestRate() As Double

	Property ApplicableOn() As eApplOn

	Property InterestApplicableFrom() As Integer

	Property InterestFromDate() As Date

	Property InterestToDate() As Date

	Property Style() As eStyle

	Property BalanceType() As eBalanceType

	Property RoundType() As eRoundingMethods

	Property FromType() As eFromType

#End Region

#Region "Functions"

	Function Contains(ByVal Include As Boolean) As Boolean

#End Region

#Region "Views"

	ReadOnly Property View() As ILedgerInterestDetailView

#End Region

End Interface
