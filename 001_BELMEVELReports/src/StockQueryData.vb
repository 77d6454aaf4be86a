#Region "Imports Directives"
Imports System.Data
Imports Syncfusion.Grouping
Imports BELMEVEL.Reports.Collection
#End Region

#Region "class StockQueryData"
<Serializable()> _
Public Class StockQueryData
	Implements IReportData

#Region "initiaize variables"
	Private DisplayOptions As ParamStockQuery
	''' <summary>
	''' Declared Integer, so these totals hold whole numbers only. Any fractional quantity
	''' stored here loses its fraction.
	''' </summary>
	Private lTotQtyforGodown As Integer
	Private lTotQtyforItemofSameGroup As Integer
	Private sTotalQtySymbol As String
	Private lCategoryID As Integer
	Private lGroupID As Integer
	Private sGroupName As String
	Private lParentCategoryID As Integer
	Private lCostMethod As Integer
	Private sSymbol As String
#End Region

	Private Function Multicurrency(ByVal Multipler As Decimal, ByRef data As Collection.StockQuery.StockQueryRow)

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

	Private Function GetDataInGrdOld() As Collection.StockQuery.StockQueryRow
		Return Nothing
	End Function

	Private Function GetDataInGrd() As Collection.StockQuery.StockQueryRow
		Return Nothing
	End Function

	''' <summary>
	''' This overload takes a String filter. The one below takes an Integer item ID. A String
	''' argument binds here and an Integer binds there.
	''' </summary>
	Private Sub GetClosingStock(ByVal SQDetail As Collection.StockQuery.StockQueryRow, ByVal method As BELMEVEL.StockValuation.eValuationMethod, ByVal endDate As Date, ByVal filter As String)
	End Sub

	''' <summary>
	''' rows is created up front and is the value returned, so the result is never Nothing. With
	''' no batches it is an empty collection.
	''' </summary>
	Public Function GetBatchRows(ByVal v As BELMEVEL.StockValuation.ValuationMethodFactory, ByVal groups As Syncfusion.Grouping.Group, ByVal method As BELMEVEL.StockValuation.eValuationMethod) As Collection.StockQuery.GodownBatchRowCollection
		Dim rows As New Collection.StockQuery.GodownBatchRowCollection
		Dim row As Collection.StockQuery.GodownBatchRow
		Dim bVal As Boolean
		Dim rsBatches As ADODB.Recordset
		Dim bFirst As Boolean
		Dim drs() As DataRow
		Dim sData() As String
		Try
		Catch
			' A bare Throw rethrows the caught exception with its original stack trace, so
			' callers see where the failure really began.
			Throw
		End Try
		Return rows
	End Function

	''' <summary>
	''' SQDetail is ByRef in both lookups below, so either may replace the caller's row
	''' reference.
	''' </summary>
	Private Function GetItemsOfSameCategoryFromArray(ByRef SQDetail As Collection.StockQuery.StockQueryRow) As Collection.StockQuery.CategoryRowCollection
		Return Nothing
	End Function
	Private Function GetItemsOfSameGroupFromArray(ByRef SQDetail As Collection.StockQuery.StockQueryRow) As Collection.StockQuery.CategoryRowCollection
		Return Nothing
	End Function
	Private Function GetLastSellingPrice(ByVal stockItemID As Integer) As Decimal
		Return 0
	End Function
	Private Sub GetStandardSPandCP()
	End Sub

	Private Sub GetLastPurOnLastSoldOnOld(ByRef SQDetail As Collection.StockQuery.StockQueryRow)

	End Sub

	Private Sub GetLastPurOnLastSoldOn(ByRef SQDetail As Collection.StockQuery.StockQueryRow)

	End Sub

	Private Sub GetClosingStock(ByVal SQDetail As Collection.StockQuery.StockQueryRow, ByVal method As BELMEVEL.StockValuation.eValuationMethod, ByVal endDate As Date, ByVal ItemID As Integer)
	End Sub
	''' <summary>
	''' Differs from the overload above by taking a DataTable first and returning StockDetails
	''' instead of being a Sub.
	''' </summary>
	Private Function GetClosingStock(ByVal dt As DataTable, ByVal method As BELMEVEL.StockValuation.eValuationMethod, ByVal endDate As Date, ByVal ItemID As Integer) As Collection.StockDetails
		Return Nothing
	End Function
End Class
#End Region
