' Declares a serializable IReportData report of interest on a ledger without bill-wise detail. Its
' state is the options, the interest data, a voucher recordset and the running total. The shown
' members of interest calculation and rounding return 0, and GetData returns Nothing.
Imports Microsoft.VisualBasic
Imports Collection = BELMEVEL.Reports.Collection
Imports ADODB
Imports System.Data.OleDb
<Serializable()> Public Class LedgerInterestNoBillwise
	Implements IReportData


	Private DisplayOptions As ParamLedgerInterest
	Private data As Collection.LedgerInterest.Data
	Private rsVouchers As ADODB.Recordset
	Private iStartCol, dStartrow, iTotalCol As Integer
	''' <summary>
	''' Four ways of counting days, numbered 0 to 3 by default: month or year, each in equal or
	''' calendar form.
	''' </summary>
	Private Enum EInterest
		Equal_Days_Month
		Equal_Days_Year
		Calendar_Month
		Calendar_Year
	End Enum
	''' <summary>
	''' Grid column positions, consecutive from 3 to 9, running from the date range to the interest.
	''' </summary>
	Private Enum ECOL
		Date_Range = 3
		Balance = 4
		Date_from = 5
		Date_to = 6
		Total_Days = 7
		Rate = 8
		Interest = 9
	End Enum
	Private cTotalInterest As Decimal

	Private Function Multicurrency(ByVal Multipler As Decimal)

	End Function

	Public Function GetData() Implements IReportData.GetData

	End Function

	Public Property Options() As Object Implements IReportData.Options
		Get

		End Get
		Set(ByVal Value As Object)

		End Set
	End Property

	Private Sub ShowGrid()
	End Sub

	Private Sub PutData()
	End Sub

	Private Function CalculateInterestByCalendarMonth(ByVal rateOfInterest As Decimal, ByVal amount As Decimal, ByVal startDate As Date, ByVal endDate As Date, ByVal totalDays As Integer) As Decimal
		Return 0
	End Function

	Private Sub PutDataOLD()

	End Sub

	''' <summary>
	''' With no As clause it returns Object.
	''' </summary>
	Private Function GetTransaction(ByVal dtSqlStartDate As Date, ByVal dtSqlEndDate As Date)
	End Function

	Public Function GetLedgerName() As String
	End Function

	Private Function RoundOff(ByVal dNumber As Decimal, ByVal iRoundType As Integer, ByVal dLimit As Decimal) As Decimal
		Return 0
	End Function
End Class
