Imports System
Imports System.Data
Imports Syncfusion.Grouping
Imports BELMEVEL.Reports.Collection

#Region "class StockSummaryData"
<Serializable()> _
Public Class StockSummaryData
	Implements IReportData

	Private DisplayOptions As ParamStockSummary
	Private xp As BaseMasterHierarchy
	Private ds As DataSet
	''' <summary>
	''' These grand totals are typed Object, so values are boxed and arithmetic on them is
	''' late-bound. Under Option Strict On they need explicit conversion.
	''' </summary>
	Private GrOpeningAmt As Object
	Private GrInwardAmt As Object
	Private GrOutwardAmt As Object
	Private GrClosingAmt As Object
	Private GrOtherTransAmt As Object
	Private GrConsumptionAmt As Object
	Private level As Integer
	Private GodownLookUp As GodownNameLookup
	Private bDirectFromTable As Boolean
	Private valuationDT As DataTable
	Private dtConsumption As DataTable
	Private dtInwardLess As DataTable
	Private dtTransfer As DataTable
	Private dtKeywords As DataTable
	Private keywordsCriteria As String

	Private ReadOnly Property method() As BELMEVEL.StockValuation.eValuationMethod
		Get
			Return Nothing
		End Get
	End Property

	''' <summary>
	''' No return type is declared, so this returns Object. data is ByRef, so the caller's
	''' collection reference can be replaced.
	''' </summary>
	Private Function Multicurrency(ByVal Multipler As Decimal, ByRef data As Collection.StockSummary.RowCollection, ByVal Identifier As String)

	End Function

	Public Function GetData() As Object Implements IReportData.GetData
		Return Nothing
	End Function

	Public Property Options() As Object Implements IReportData.Options
		Get
			Return Nothing
		End Get
		Set(ByVal Value As Object)
		End Set
	End Property

	Public Sub CalculateConsumption(ByVal godownIDs As String, ByVal sProjectIDs As String)

	End Sub

	Private Sub GetGroupValues(ByRef row As Collection.StockSummary.Row, ByVal groupID As Integer)

	End Sub

	''' <summary>
	''' batchName defaults to Nothing, so callers that omit it pass no batch name.
	''' </summary>
	Private Sub GetItemValues(ByRef row As Collection.StockSummary.Row, ByVal itemID As Integer, Optional ByVal batchName As String = Nothing)

	End Sub

	''' <summary>
	''' qty and amount are ByRef, so whatever is set inside comes back to the caller through
	''' them.
	''' </summary>
	Private Sub CalculateSum(ByVal drs() As DataRow, ByRef qty As Decimal, ByRef amount As Decimal)

	End Sub

	Public Function GetParentName(ByVal parentGroupID As Integer) As String
		Return Nothing
	End Function

	Public Sub GetClosingStockValueStockSummary(ByVal filters As ArrayList, ByVal endDate As Date)

	End Sub

	Private Sub GetItemsWithKeyword()

	End Sub

	Private Sub GetValuationFromTable(ByVal items As String, ByRef detail As Collection.StockDetails)

	End Sub

	Public Function GetStockGroupRows(ByVal ParentGroupID As Integer) As Collection.StockSummary.RowCollection
		Return Nothing
	End Function


	''' <summary>
	''' bAllItems defaults to False when omitted.
	''' </summary>
	Public Function GetStockItemRows( _
	   ByVal ParentGroupID As Integer, Optional ByVal bAllItems As Boolean = False) As Collection.StockSummary.RowCollection
		Return Nothing
	End Function


	''' <summary>
	''' This overload is private. Code outside the class can reach only the Integer-only
	''' GetBatchRows below.
	''' </summary>
	Private Function GetBatchRows( _
	  ByVal groups As Syncfusion.Grouping.Group, ByVal itemID As Integer) As Collection.StockSummary.RowCollection
		Return Nothing
	End Function

	Public Function GetBatchRows(ByVal stockItemID As Integer) As Collection.StockSummary.RowCollection
		Return Nothing
	End Function


	Private Function GetBatchRowsFromDT(ByVal itemID As Integer) As Collection.StockSummary.RowCollection
		Return Nothing
	End Function

	Private Function IsEmpty(ByVal detail As Collection.StockDetails) As Boolean
		Return False
	End Function


End Class
#End Region
