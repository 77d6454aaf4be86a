' Produces the stock summary report by valuing stock twice through ValuationMethodFactory. The
' first pass covers movements before the start date and gives opening stock; the second covers
' movements through the end date and gives closing stock. GetData stores each item's opening,
' inward, outward and closing figures in valuationDT, keyed by item ID. GetStockItemRows then
' reads item names from tblStockItem and fills each row from that table through GetItemValues and
' GetValuationFromTable, so GetData must build valuationDT before any of them run. The method
' property picks the valuation used by both passes.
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
	Private GrOpeningAmt As Object
	Private GrInwardAmt As Object
	Private GrOutwardAmt As Object
	Private GrClosingAmt As Object
	Private GrOtherTransAmt As Object
	Private GrConsumptionAmt As Object
	Private level As Integer
	Private GodownLookUp As GodownNameLookup
	Private bDirectFromTable As Boolean
	''' <summary>
	''' Per-item figures for the current GetData call, keyed by StockItemID. Every GetData call
	''' rebuilds it, and GetItemValues, GetValuationFromTable and GetStockItemRows read from it.
	''' </summary>
	Private valuationDT As DataTable
	Private dtConsumption As DataTable
	Private dtInwardLess As DataTable
	Private dtTransfer As DataTable
	Private dtKeywords As DataTable
	Private keywordsCriteria As String

	''' <summary>
	''' The valuation the options ask for: the dialog's FIFO, LIFO (average or periodic) choice, else
	''' the options' ValuationType, else average cost.
	''' </summary>
	Private ReadOnly Property method() As BELMEVEL.StockValuation.eValuationMethod
		Get
			' The checks run in order, so FIFO wins when several cost flags are set. LIFOAvg and
			' LastIFOPeriodic both map to plain LIFO.
			If DisplayOptions.FIFO.Cost Then Return StockValuation.eValuationMethod.FIFO
			If DisplayOptions.LIFOAvg.Cost OrElse DisplayOptions.LastIFOPeriodic.Cost Then Return StockValuation.eValuationMethod.LIFO
			' ZeroCost in ValuationType counts as no choice and falls through to average cost.
			If DisplayOptions.ValuationType <> StockValuation.eValuationMethod.ZeroCost Then Return DisplayOptions.ValuationType
			Return StockValuation.eValuationMethod.AverageCost
		End Get
	End Property

	Private Function Multicurrency(ByVal Multipler As Decimal, ByRef data As Collection.StockSummary.RowCollection, ByVal Identifier As String)

	End Function

	''' <summary>
	''' The stock summary of the options (a Collection.StockSummary.Data): each stock item with its
	''' opening, inward, outward and closing quantity, rate and value over the period, valued by the
	''' method (GetValuationFromTable). Items have no stock group (nothing writes one), so the rows
	''' are the items themselves.
	''' </summary>
	Public Function GetData() As Object Implements IReportData.GetData
		valuationDT = New DataTable
		' The seven decimal columns must stay in the order the Rows.Add call below fills them
		' positionally; reordering either one breaks the mapping.
		For Each c As String In {"OpeningQty", "OpeningValue", "InQty", "InValue", "OutQty", "ClosingQty", "ClosingValue"}
			valuationDT.Columns.Add(c, GetType(Decimal))
		Next
		valuationDT.Columns.Add("StockItemID", GetType(Integer))
		' The primary key lets Rows.Find look up items by ID, and a second row for the same ID
		' throws.
		valuationDT.PrimaryKey = New DataColumn() {valuationDT.Columns("StockItemID")}
		' Passing Nothing gives Valuate its own factory, and only movements dated before StartDate
		' count toward opening stock.
		Dim opening As Dictionary(Of Integer, Collection.StockDetails) = Valuate(DisplayOptions.StartDate, Nothing)
		Dim period As New StockValuation.ValuationMethodFactory
		' EndDate.AddDays(1) keeps movements dated on the end date itself, because Valuate drops
		' movements on or after its cutoff. The period factory keeps those filtered movements for
		' the inward and outward sums below.
		Dim closing As Dictionary(Of Integer, Collection.StockDetails) = Valuate(DisplayOptions.EndDate.AddDays(1), period)
		' The union covers items that have only an opening valuation and items that first appear
		' in the period. A missing side defaults to an empty StockDetails.
		For Each id As Integer In closing.Keys.Union(opening.Keys)
			Dim op As Collection.StockDetails = If(opening.ContainsKey(id), opening(id), New Collection.StockDetails)
			Dim cl As Collection.StockDetails = If(closing.ContainsKey(id), closing(id), New Collection.StockDetails)
			' Only movements from StartDate onward count as inward or outward, because earlier
			' movements are already part of the opening figures.
			Dim moves As Collection.StockVoucher() = period.stockVouchers.Where(Function(sv) sv.StockItemID = id AndAlso sv.VoucherDate >= DisplayOptions.StartDate).ToArray()
			' Inward sums the positive ActualQty values and their Amount. Outward quantity is the
			' negated sum of the negative ActualQty values, so a movement of -5 adds 5. No outward
			' value is stored; GetItemValues derives it.
			valuationDT.Rows.Add(op.ClosingQuantity, Math.Round(op.ClosingValue, 2), moves.Where(Function(sv) sv.ActualQty > 0).Sum(Function(sv) sv.ActualQty), moves.Where(Function(sv) sv.ActualQty > 0).Sum(Function(sv) sv.Amount),
				-moves.Where(Function(sv) sv.ActualQty < 0).Sum(Function(sv) sv.ActualQty), cl.ClosingQuantity, Math.Round(cl.ClosingValue, 2), id)
		Next
		' ParentGroupID 0 and bAllItems True make every stock item a row, with zeros for items
		' that have no figures.
		Return New Collection.StockSummary.Data With {.Rows = GetStockItemRows(0, True)}
	End Function

	''' <summary>
	''' Each stock item's closing stock (StockDetails) from the movements dated before before, valued
	''' by the method through the stock valuation (004 ValuationMethodFactory over 014's grouping
	''' engine); v (when given) keeps the movements.
	''' </summary>
	Private Function Valuate(ByVal before As Date, ByVal v As StockValuation.ValuationMethodFactory) As Dictionary(Of Integer, Collection.StockDetails)
		If v Is Nothing Then v = New StockValuation.ValuationMethodFactory
		' Loads every movement and then removes those dated on or after before, so the cutoff date
		' itself is excluded.
		v.CreateStockVoucherCollection("")
		v.stockVouchers.RemoveAll(Function(sv) sv.VoucherDate >= before)
		Dim result As New Dictionary(Of Integer, Collection.StockDetails)
		' With no movements left, the result is empty and Calculate is never run.
		If v.stockVouchers.Count = 0 Then Return result
		' The filtered list is copied before Calculate and put back after it, so the caller sees
		' the movements as filtered here whatever Calculate does to the list.
		Dim valued As New Collection.StockVoucherCollection
		valued.AddRange(v.stockVouchers)
		v.Calculate(method, New ArrayList)
		v.stockVouchers = valued
		' Each group in the engine's primary grouping stands for one stock item and carries the
		' item ID as its Name; CInt throws on any other name.
		For Each g As BELMEVEL.Grouping.GroupRow In v.MyEngine.PrimaryGroup.GroupRowCollection
			Dim d As New Collection.StockDetails
			v.GetValueMy(g.SummaryRow, method, d)
			result(CInt(g.Name)) = d
		Next
		Return result
	End Function

	Public Property Options() As Object Implements IReportData.Options
		Get
			Return DisplayOptions
		End Get
		Set(ByVal Value As Object)
			DisplayOptions = CType(Value, ParamStockSummary)
		End Set
	End Property

	Public Sub CalculateConsumption(ByVal godownIDs As String, ByVal sProjectIDs As String)

	End Sub

	Private Sub GetGroupValues(ByRef row As Collection.StockSummary.Row, ByVal groupID As Integer)

	End Sub

	Private Sub GetItemValues(ByRef row As Collection.StockSummary.Row, ByVal itemID As Integer, Optional ByVal batchName As String = Nothing)
		Dim r As DataRow = valuationDT.Rows.Find(itemID)
		' An item with no valuationDT row reads as zero in every column.
		Dim n As Func(Of String, Decimal) = Function(c) If(r Is Nothing, 0D, CDec(r(c)))
		Dim closing As Collection.StockDetails = Nothing
		GetValuationFromTable(itemID.ToString(), closing)
		row.Cols = New Collection.StockSummary.ColGroupCollection
		row.Opening = New Collection.StockSummary.Column With {.Heading = "Opening Balance", .Quantity = n("OpeningQty"), .Value = n("OpeningValue")}
		row.Inward = New Collection.StockSummary.Column With {.Heading = "Inwards", .Quantity = n("InQty"), .Value = n("InValue")}
		' Outward value is derived as opening plus inward minus closing value. For example,
		' opening 100, inward 500 and closing 250 give outward 350.
		row.Outward = New Collection.StockSummary.Column With {.Heading = "Outwards", .Quantity = n("OutQty"), .Value = n("OpeningValue") + n("InValue") - closing.ClosingValue}
		row.Closing = New Collection.StockSummary.Column With {.Heading = "Closing Balance", .Quantity = closing.ClosingQuantity, .Value = closing.ClosingValue}
		For Each c As Collection.StockSummary.Column In {row.Opening, row.Inward, row.Outward, row.Closing}
			' Each column's rate is value over quantity to two places, left at its default when
			' quantity is zero.
			If c.Quantity <> 0 Then c.Rate = Math.Round(c.Value / c.Quantity, 2)
		Next
	End Sub

	Private Sub CalculateSum(ByVal drs() As DataRow, ByRef qty As Decimal, ByRef amount As Decimal)

	End Sub

	Public Function GetParentName(ByVal parentGroupID As Integer) As String
		Return Nothing
	End Function

	Public Sub GetClosingStockValueStockSummary(ByVal filters As ArrayList, ByVal endDate As Date)

	End Sub

	Private Sub GetItemsWithKeyword()

	End Sub

	''' <summary>The closing stock of the items (IDs separated by commas) as valued in GetData.</summary>
	Private Sub GetValuationFromTable(ByVal items As String, ByRef detail As Collection.StockDetails)
		detail = New Collection.StockDetails
		' IDs are separated by commas. A blank or non-numeric part makes CInt throw, and IDs
		' without a row are skipped.
		For Each id As String In items.Split(","c)
			Dim r As DataRow = valuationDT.Rows.Find(CInt(id))
			If r Is Nothing Then Continue For
			detail.ClosingQuantity += CDec(r("ClosingQty"))
			detail.ClosingValue += CDec(r("ClosingValue"))
		Next
		' ConsumptionRate is the unrounded closing value per unit across all the listed items.
		If detail.ClosingQuantity <> 0 Then detail.ConsumptionRate = detail.ClosingValue / detail.ClosingQuantity
	End Sub

	Public Function GetStockGroupRows(ByVal ParentGroupID As Integer) As Collection.StockSummary.RowCollection
		Return Nothing
	End Function


	''' <summary>
	''' bAllItems defaults to False when omitted.
	''' </summary>
	''' <summary>The stock items (all, or those with stock or movements) as rows with their values, by name.</summary>
	Public Function GetStockItemRows( _
	   ByVal ParentGroupID As Integer, Optional ByVal bAllItems As Boolean = False) As Collection.StockSummary.RowCollection
		Dim rows As New Collection.StockSummary.RowCollection
		' Items are read in name order, and each row's values are filled before the filter below
		' decides whether to keep it.
		For Each r As DataRow In New DBMisc().GetDataTableSQL("SELECT ID, Name FROM tblStockItem ORDER BY Name").Rows
			Dim row As New Collection.StockSummary.Row With {.ID = CInt(r("ID")), .StockItemID = CInt(r("ID")), .Name = r("Name").ToString()}
			GetItemValues(row, row.ID)
			' Without bAllItems, a row is kept only when its item got a valuationDT row in
			' GetData.
			If bAllItems OrElse valuationDT.Rows.Find(row.ID) IsNot Nothing Then rows.Add(row)
		Next
		Return rows
	End Function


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
