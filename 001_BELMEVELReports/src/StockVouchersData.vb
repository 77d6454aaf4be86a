#Region "Imports Directives"

Imports System.Data

Imports BELMEVEL.Reports.Collection

#End Region

#Region "class StockVouchersData"
<Serializable()> _
Public Class StockVouchersData
	Implements IReportData

#Region "Member Variables"
	Private mCriteria As String
#End Region

#Region "Constructors"
	''' <summary>
	''' Marked Obsolete with no message or error flag, so calls still compile and only raise a
	''' warning. The parameterless constructor below is the one not flagged.
	''' </summary>
	<Obsolete()> _
	Public Sub New(ByVal criteria As String)
	End Sub
	Public Sub New()
	End Sub
#End Region

#Region "new methods"

	Private DisplayOptions As ParamStockVoucher

	''' <summary>
	''' The two overloads differ only in argument count. Passing both dates selects this one,
	''' and passing only the end date selects the next.
	''' </summary>
	Private Function GetClosingStockValue(ByVal startDate As Date, ByVal endDate As Date) As Collection.StockDetails
		Return Nothing
	End Function

	Private Function GetClosingStockValue(ByVal endDate As Date) As Collection.StockDetails
		Return Nothing
	End Function

#End Region

	Private Sub SetCriteria()
	End Sub

	Private Function StockVouchers(ByVal startDate As Date, ByVal endDate As Date) As Collection.StockVouchers.MainRow
		Return Nothing
	End Function
	Private Function StockItemName() As String
		Return Nothing
	End Function

	''' <summary>
	''' No return type is declared, so this returns Object. data is ByRef, so the caller's row
	''' reference can be replaced.
	''' </summary>
	Private Function Multicurrency(ByVal Multipler As Decimal, ByRef data As Collection.StockVouchers.MainRow)

	End Function

	'get the Data
	Public Function GetData() As Object Implements IReportData.GetData
		Return Nothing
	End Function

	'get /set the Options
	Public Property Options() As Object Implements IReportData.Options
		Get
			Return Nothing
		End Get
		Set(ByVal Value As Object)
		End Set
	End Property

	Private Sub BillsPending(ByVal obj As Collection.StockVouchers.MainRow, ByVal bIsSalesPending As Boolean)
	End Sub

End Class

#End Region
