' Groups one Calculate overload per report data shape beside a decimal factor that is passed to
' the constructor. The shapes come from the outstanding, day book, balance sheet, stock summary
' and item monthly summary reports, and each overload takes its argument by reference. The class
' is marked serializable, so instances can be binary-serialized.
Imports BELMEVEL

<Serializable()> _
Public Class GenericScaleFactor

	''' <summary>
	''' Decimal rather than Double keeps the factor exact in base ten.
	''' </summary>
	Private mFactor As Decimal

	Public Sub New(ByVal scaleFactor As Decimal)
	End Sub

	Public Sub Calculate(ByRef vrc As BELMEVEL.Reports.Collection.OutStanding.VoucherRowCollection)
	End Sub

	Public Sub Calculate(ByRef vrc As BELMEVEL.Reports.Collection.OutStanding.VoucherDetailCollection)
	End Sub

	Public Sub Calculate(ByRef vrc As BELMEVEL.Reports.Collection.OutStanding.ItemDetailCollection)
	End Sub

	''' <summary>
	''' Single-row overloads sit beside the collection ones, and the compiler picks among them by
	''' the argument's declared type.
	''' </summary>
	Public Sub Calculate(ByRef vr As BELMEVEL.Reports.Collection.OutStanding.OutStandingRow)
	End Sub

	Public Sub Calculate(ByRef vr As BELMEVEL.Reports.Collection.OutStanding.VoucherRow)
	End Sub

	Public Sub Calculate(ByRef vr As BELMEVEL.Reports.Collection.OutStanding.VoucherDetail)
	End Sub

	Public Sub Calculate(ByRef vr As BELMEVEL.Reports.Collection.OutStanding.ItemDetail)
	End Sub

	Public Sub Calculate(ByRef data As BELMEVEL.Reports.Collection.DayBook.VoucherData)
	End Sub

	Public Sub Calculate(ByRef rows As BELMEVEL.Reports.Collection.DayBook.VoucherRowCollection)
	End Sub

	Public Sub Calculate(ByRef rows As BELMEVEL.Reports.Collection.DayBook.LedgerRowCollection)
	End Sub

	Public Sub Calculate(ByRef data As BELMEVEL.Reports.Collection.BalanceSheet.Data)
	End Sub

	Public Sub Calculate(ByRef rows As BELMEVEL.Reports.Collection.BalanceSheet.RowCollection)
	End Sub

	Public Sub Calculate(ByRef rows As BELMEVEL.Reports.Collection.StockSummary.RowCollection)
	End Sub

	Public Sub Calculate(ByRef rows As BELMEVEL.Reports.Collection.ItemMonthlySummary.MonthlyRowCollection)
	End Sub
End Class
