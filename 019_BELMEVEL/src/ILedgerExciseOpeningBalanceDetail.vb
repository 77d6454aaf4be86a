''' <summary>
''' An excise opening-balance row of a ledger: an eExciseOpeningType, an Amount and its Credit side.
''' The paired view totals all rows through GetTotalAllocatedAmount.
''' </summary>
Public Interface ILedgerExciseOpeningBalanceDetail
	Inherits IBaseChildEntity

	Property Type() As BELMEVEL.eExciseOpeningType
	Property Amount() As Decimal
	Property Credit() As Boolean

	ReadOnly Property View() As ILedgerExciseOpeningBalanceDetailView
End Interface

Public Interface ILedgerExciseOpeningBalanceDetailView
	Inherits IBaseChildView

	Function GetTotalAllocatedAmount() As Decimal
End Interface
