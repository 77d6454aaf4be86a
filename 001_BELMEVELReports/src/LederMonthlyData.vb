' Declares a serializable IReportData report of a ledger's figures by month, week or day. It keeps
' a ledger table, a ledger list string and running decimals for the closing balance, stock,
' inflow, outflow and forex gain or loss. The shown members have no statements, so GetData returns
' Nothing and Options neither keeps nor returns a value.
Imports Microsoft.VisualBasic
Imports Collection = BELMEVEL.Reports.Collection
Imports ADODB
Imports System.Data
Imports System
Imports Nini.Ini
Imports BELMEVEL.DAL
Imports BELMEVEL.GroupsHierarchy
<Serializable()> Public Class LederMonthlyData
	Implements IReportData

	''' <summary>
	''' These two flags and the two Get functions below share the sales and purchase position names.
	''' </summary>
	Private IsGroupsPositionIndexPurchase As Boolean
	Private IsGroupsPositionIndexSales As Boolean

	Private Displayoptions As ParamLedgerMonthlySummary
	Private ColumnId As String
	Private CurrentForexGainLoss As Decimal
	Private OpForexGainLoss As Decimal
	Private rsLedger As DataTable
	Private sLedgerList As String
	''' <summary>
	''' Four decimals declared on one line; each starts at zero.
	''' </summary>
	Private cClosingBalance, cOpStock, cClStock1, cClStock2 As Decimal
	Private cTotalInflow, cTotalOutflow, cTotalClosing As Decimal

	Private Sub SetColumnIdRows(ByRef rows As Collection.MonthlySummary.MonthlyRowCollection)
	End Sub

	Private Sub SetColumnIdMainRowColGroup(ByRef cols As Collection.MonthlySummary.MainRowColGroupCollection)
	End Sub

	''' <summary>
	''' With no As clause it returns Object. Because data is ByRef, the callee could replace the
	''' caller's MainRow.
	''' </summary>
	Private Function Multicurrency(ByVal Multipler As Decimal, ByRef data As Collection.MonthlySummary.MainRow)
	End Function

	Private Sub GetLedgerMonthlyRows(ByVal rows As Collection.MonthlySummary.MonthlyRowCollection, ByVal Multipler As Decimal)

	End Sub

	Public Function GetData() Implements IReportData.GetData

	End Function

	Public Property Options() As Object Implements IReportData.Options
		Get
		End Get
		Set(ByVal Value As Object)
		End Set
	End Property

	Private Function PutData() As Collection.MonthlySummary.MainRow

	End Function

	Private Sub x()
	End Sub

	Private Sub GetTransaction()

	End Sub

	Private Sub GetTransaction1()
	End Sub

	Private Sub GetTransactionNew()
	End Sub

	Private Sub GetTransaction1New()
	End Sub

	Private Function GetLederListFromGroup() As String

	End Function

	Private Sub GetOpeningBalance(ByRef ParentRow As Collection.MonthlySummary.MainRow)
	End Sub

	Private Function GetMonthData() As Collection.MonthlySummary.MonthlyRowCollection
	End Function

	''' <summary>
	''' iStep and Row are ByRef, so a body could advance the caller's step counter or swap its row.
	''' The two dates are ByVal copies.
	''' </summary>
	Private Sub GetAmount(ByVal iAmountCol As Integer, ByRef iStep As Integer, ByVal dtTempStartDate As Date, ByVal dtTempEndDate As Date, ByRef Row As Collection.MonthlySummary.MonthlyRow)
	End Sub

	Private Function GetDailyData() As Collection.MonthlySummary.MonthlyRowCollection
	End Function

	Private Function GetWeekData() As Collection.MonthlySummary.MonthlyRowCollection

	End Function

	Private Function GetWeekDataNew() As Collection.MonthlySummary.MonthlyRowCollection

	End Function

	''' <summary>
	''' All three parameters are ByRef, so the callee can change the caller's amount column and both
	''' dates, for example to move on to the next week.
	''' </summary>
	Private Function FillWeekData(ByRef iAmountCol As Integer, ByRef dtTemp As Date, ByRef dtTempEndDt As Date) As Collection.MonthlySummary.MonthlyRow

	End Function

	Private Function GetGroupsPositionIndexSales() As Boolean

	End Function

	Private Function GetGroupsPositionIndexPurchase() As Boolean
	End Function


	Private Function GetForexGainLoss(ByVal StartDate As Date, ByVal EndDate As Date) As Decimal

	End Function

	Private Sub PutHighLowBal(ByRef ParentRow As Collection.MonthlySummary.MainRow)

	End Sub

	''' <summary>
	''' dtAmountDt is ByRef, so the callee can hand a date back to the caller.
	''' </summary>
	Private Function GetHighLowBal(ByRef dtAmountDt As Date, ByVal sNature As String) As Decimal

	End Function

	Private Sub PutPercent(ByVal MonthlyRow As Collection.MonthlySummary.MainRow)

	End Sub

End Class
