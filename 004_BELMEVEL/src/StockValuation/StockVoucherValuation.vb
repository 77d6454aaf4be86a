' Values stock movements per stock item by the company's valuation method and loads the valued
' movements into a grouping engine. ValuationHelper reads the items whose valuation was
' invalidated and releases each one's flag. It then builds the criteria for the item and godown,
' picks a BaseValuationMethod subclass for the company method, and calls Grouping on the matching
' vouchers. The subclasses set override rates on movements: a moving average, the earliest or
' latest lots (through ValueByLots and ConsumeLots), or the last inward rate. Grouping then values
' each row at that override where one is set.
Imports System.ComponentModel
Imports BELMEVEL.StockValuation
Imports BELMEVEL.Reports.Collection
Imports Syncfusion.Grouping

Namespace StockValuation
Public Class ValuationHelper

    Friend Shared Sub CalculateInvalidatedStockValuation()
        '' must invalidated stock variables get their strock valuation calculated here

        Dim sResult As String = mDBQ.ExecuteDataSet(mDBQ.GetInvalidatedStockValuation)
        Dim ds As Data.DataSet = mDBQ.Data
        ' When ExecuteDataSet reports Constants.CStrE, the run throws before any row is handled.
        If sResult = Constants.CStrE Then Throw New System.Exception(sResult)
        For Each dr As Data.DataRow In ds.Tables(0).Rows
            ' Columns are taken by position: row ID, guid, stock item ID, godown ID, batch name.
            CalculateStockValuation(dr.Item(0), dr.Item(1), dr.Item(2), dr.Item(3), dr.Item(4))
        Next
    End Sub
    Private Shared Sub CalculateStockValuation(ByVal rowID As Int32, ByVal guid As String, ByVal stockItemID As Int32, ByVal godownID As Int32, ByVal batchName As String)

        Dim stockValuation As StockDetails
        ' Call quick update on that row/guid
        If mDBQ.UpdateInvalidatedStockValuation(rowID, guid, Constants.releaseInvalidationFlag) = Constants.CStrE Then
            Throw New Exception("Failed to release invalidation flag: " & mDBQ.Errstr)
        End If

        ' calculate stock valuation
        Dim criteria As String = "(StockItemID = " & stockItemID & " OR ParentStockItemID = " & stockItemID & ") AND GodownID = " & godownID
        stockValuation = GetStockValuationDetails(criteria, UtilityLibrary.GetCompanyValuationMethod())
        If stockValuation IsNot Nothing Then
            ' The rate and the closing value go into the SQL as quoted strings built from the
            ' Decimal values.
            Dim updateResult As String = mDBQ.ExecuteNonQuery("Update COMPANY..tblStockItems SET PurchaseRate = '" & stockValuation.ConsumptionRate & "', ClosingValue = '" & stockValuation.ClosingValue & "' WHERE StockItemID = " & stockItemID)
            If updateResult = Constants.CStrE Then Throw New Exception("Failed to update stock value of Stock Item ID: " & stockItemID)
        End If

    End Sub
    Public Shared Sub CalculateStockValuation(ByVal stockItemID As Int32, ByVal godownID As Int32, ByVal batchName As String)

        ' Doubling quotes keeps a name inside the SQL literal: A'1 becomes A''1.
        Dim safeBatchName As String = Replace(batchName, "'", "''")
        ' A movement counts when either its own batch or its parent batch has that name.
        Dim criteria As String = "(StockItemID = " & stockItemID & " OR ParentStockItemID = " & stockItemID & ") AND GodownID = " & godownID & " AND (BatchName = '" & safeBatchName & "' OR ParentBatchName = '" & safeBatchName & "')"
        Dim svs As Reports.Collection.StockDetails = GetStockValuationDetails(criteria, UtilityLibrary.GetCompanyValuationMethod)

    End Sub
    Public Shared Sub CalculateStockValuationForAllItems()
        Dim criteria As String = ""
        Dim svs As Reports.Collection.StockDetails = GetStockValuationDetails(criteria, UtilityLibrary.GetCompanyValuationMethod)

    End Sub
    Private Shared Function GetStockValuationDetails(ByVal criteria As String, ByVal method As eValuationMethod) As Reports.Collection.StockDetails
        Dim stockVouchers As StockVoucherCollection
        stockVouchers = GetStockVouchers(criteria)
        Dim valueMethod As BaseValuationMethod
        ' Grouping belongs to the base class, so the cases differ only in which object is built. A
        ' method value not listed here builds nothing.
        Select Case method
            Case eValuationMethod.AverageCost
                valueMethod = New AverageValuationMethod()
                valueMethod.Grouping(stockVouchers)
            Case eValuationMethod.FIFO
                valueMethod = New FIFOValuationMethod()
                valueMethod.Grouping(stockVouchers)
            Case eValuationMethod.LastPurchaseCost
                valueMethod = New LastPurchaseValuationMethod()
                valueMethod.Grouping(stockVouchers)
            Case eValuationMethod.LIFO
                valueMethod = New LIFOValuationMethod()
                valueMethod.Grouping(stockVouchers)
            Case eValuationMethod.StandardCost
                valueMethod = New StandardCostValuationMethod()
                valueMethod.Grouping(stockVouchers)
        End Select

    End Function
End Class

''' <summary>
''' Shared machinery for the valuation methods: lot consumption, rate lookups over the voucher list,
''' voucher filtering and the grouping set-up.
''' </summary>
Public MustInherit Class BaseValuationMethod
    Private indentSize As Int32
    Private indentChar As Char
    ''' <summary>
    ''' Because this constant is True, every ShowList call writes to the trace listeners.
    ''' </summary>
    Const ShowData As Boolean = True
    ''' <summary>
    ''' The engine Grouping sets up over the valued vouchers, grouped by stock item.
    ''' </summary>
    Public GroupingEngine As BELMEVEL.Grouping.Engine

    Public Sub New()
    End Sub

#Region "Cosumption Rate"
    ''' <summary>
    ''' The rate the movement is valued at: the one a valuation method set, else its own.
    ''' </summary>
    Protected Function GetConsumptionRate(ByVal sv As StockVoucher) As Decimal
        If sv.IsOverridden Then Return sv.OverrideRate
        Return sv.Rate
    End Function

    ''' <summary>
    ''' Takes quantity out of the inward lots, the earliest first or the latest first, and returns
    ''' the rate it costs: the amount of the lots taken over the quantity taken (0 when there is
    ''' none in stock).
    ''' </summary>
    Protected Function ConsumeLots(ByVal lots As StockVoucherCollection, ByVal quantity As Decimal, ByVal latestFirst As Boolean) As Decimal
        Dim remaining As Decimal = quantity, amount As Decimal
        ' Example, earliest first: lots of 10 at 5 and 10 at 7, quantity 15. It takes 10 at 5 (50)
        ' and then 5 at 7 (35), leaving the second lot at 5, and returns 85 / 15 = 5.67. Latest
        ' first, it takes 10 at 7 and 5 at 5, giving 95 / 15 = 6.33.
        While remaining > 0 AndAlso lots.Count > 0
            Dim index As Integer = If(latestFirst, lots.Count - 1, 0)
            Dim taken As Decimal = Math.Min(remaining, lots(index).ActualQty)
            amount += taken * lots(index).Rate
            remaining -= taken
            ' Lots shrink in place and empty lots are removed, so the item's later outward
            ' movements see only what is left.
            lots(index).ActualQty -= taken
            If lots(index).ActualQty = 0 Then lots.RemoveAt(index)
        End While
        ' Nothing was taken when there is no stock, or when the quantity is 0 or less. Returning 0
        ' then avoids dividing by zero. If stock runs out part-way, the rate covers only the
        ' quantity taken: asking 15 of a single lot of 10 at 5 gives 5.
        If remaining = quantity Then Return 0
        Return amount / (quantity - remaining)
    End Function

    ''' <summary>
    ''' Values each outward movement at the inward lots it takes, per stock item, the earliest or
    ''' the latest first; inward movements keep their rate.
    ''' </summary>
    Protected Sub ValueByLots(ByVal stockVouchers As StockVoucherCollection, ByVal inwards As Dictionary(Of String, StockVoucherCollection), ByVal latestFirst As Boolean)
        ' Movements are handled in collection order, so only a time-ordered collection makes the
        ' lots mean earliest and latest. Lots are kept under the StockItemID string. An inward
        ' movement adds a copied lot, so the voucher keeps its own quantity. An outward movement
        ' takes its quantity, made positive, from its item's lots. A zero movement only creates
        ' the key.
        For Each sv As StockVoucher In stockVouchers
            Dim key As String = sv.StockItemID.ToString
            If Not inwards.ContainsKey(key) Then inwards.Add(key, New StockVoucherCollection)
            If sv.ActualQty > 0 Then
                inwards(key).Add(New StockVoucher With {.StockItemID = sv.StockItemID, .ActualQty = sv.ActualQty, .Rate = sv.Rate})
            ElseIf sv.ActualQty < 0 Then
                sv.SetOverridePrerate(ConsumeLots(inwards(key), -sv.ActualQty, latestFirst))
            End If
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Walks back from startIndex to 0. The first inward movement (quantity above 0) of dr's stock
    ''' item gives dr its rate as the override and returns True. If there is none, it returns False.
    ''' Called with the last index, this finds the item's latest inward rate.
    ''' </summary>
    Protected Function LookupRateTop2Bottom(ByVal startIndex As Int32, ByVal dr As StockVoucher, ByRef ds As StockVoucherCollection) As Boolean
        Dim returnValue As Boolean
        While (startIndex >= 0)
            'Avoid the first item which is outward
            If ds.Item(startIndex).ActualQty > 0 Then
                If FilterRecords(dr, eFieldNames.StockItemID, FilterCompareOperator.Is, ds.Item(startIndex).StockItemID) Then
                    dr.SetOverridePrerate(ds.Item(startIndex).Rate)
                    returnValue = True
                    Exit While
                End If
            End If
            startIndex -= 1
        End While
        Return returnValue
    End Function
    ''' <summary>
    ''' The same search run forward to the end, so it finds the earliest inward movement of the item
    ''' at or after startIndex.
    ''' </summary>
    Protected Function LookupRateBottom2Top(ByVal startIndex As Int32, ByVal dr As StockVoucher, ByRef ds As StockVoucherCollection) As Boolean
        Dim returnValue As Boolean
        While (startIndex <= ds.Count - 1) ' Make sure the item is inbound item and not over ridden either
            'Avoid the first item which is outward
            If ds.Item(startIndex).ActualQty > 0 Then
                If FilterRecords(dr, eFieldNames.StockItemID, FilterCompareOperator.Is, ds.Item(startIndex).StockItemID) Then
                    dr.SetOverridePrerate(ds.Item(startIndex).Rate)
                    returnValue = True
                    Exit While
                End If
            End If
            startIndex += 1
        End While
        Return returnValue
    End Function
    ''' <summary>
    ''' Amount is quantity times consumption rate, so outward movements (negative quantity) give
    ''' negative amounts. For example, +10 at 5 and -4 at 5 give 50 and -20, and summing an item's
    ''' rows nets them to 30.
    ''' </summary>
    Sub Grouping(ByRef source As Object)
        'Here we make it a table of the vouchers, each valued at its consumption rate, for the grouping engine
        Dim table As New DataTable
        table.Columns.Add("StockItemID", GetType(Integer))
        table.Columns.Add("ActualQty", GetType(Decimal))
        table.Columns.Add("Amount", GetType(Decimal))
        For Each sv As StockVoucher In CType(source, StockVoucherCollection)
            table.Rows.Add(sv.StockItemID, sv.ActualQty, sv.ActualQty * GetConsumptionRate(sv))
        Next
        ' Each call replaces any engine set up by an earlier call.
        GroupingEngine = New BELMEVEL.Grouping.Engine
        GroupingEngine.DataSource = New StockVoucherSource(table)

        'A SortDescriptor Collection is created
        Dim list As SortDescriptorList = New SortDescriptorList

        list.Add(New SortColumnDescriptor("StockItemName", ListSortDirection.Ascending))

        'Add one group to the Table Descriptors
        GroupingEngine.GroupBy.Add("StockItemID")

        ShowList("GroupLevels", GroupingEngine.GroupBy)

    End Sub
    Private Sub ShowList(ByVal title As String, ByVal list As IList)
        Trace.WriteLineIf(ShowData, title & ": ")
        Dim sd As Object
        For Each sd In list
            Trace.WriteLineIf(ShowData, sd.ToString)
        Next
    End Sub
    ''' <summary>
    ''' Filter the given vouchers based on the filter value
    ''' </summary>
    Protected Function FilterRecords(ByVal dr As StockVoucher, ByVal recfilter As RecordFilter) As Boolean
        Dim returnValue As Boolean

        ' A Nothing voucher gives False.
        If dr IsNot Nothing Then
            Return FilterRecords(dr, recfilter.fieldName, recfilter.operator, recfilter.value)
        End If

        Return returnValue
    End Function
    ''' <summary>
    ''' Filter the given vouchers based on the filter value
    ''' </summary>
    Protected Function FilterRecords(ByVal dr As StockVoucher, ByVal fieldName As eFieldNames, ByVal [operator] As FilterCompareOperator, ByVal value As Object) As Boolean
        Dim filtercase As Boolean
        Select Case fieldName
            Case eFieldNames.StockItemID
                ' Only StockItemID, ActualQuantity and TrackingNumber set a result. The others
                ' leave it False.
                filtercase = (dr.StockItemID = CInt(value))
            Case eFieldNames.ActualQuantity
                ' CInt rounds a fractional value first, to the even number on a tie: 2.5 becomes
                ' 2.
                filtercase = (dr.ActualQty = CInt(value))
            Case eFieldNames.Rate
                '' For Rate.. use gt/lt
            Case eFieldNames.Amount

            Case eFieldNames.TrackingNumber
                ' Both sides are lower-cased, so ab-1 matches AB-1.
                filtercase = (dr.TrackingNumber.ToLower() = value.ToString.ToLower())

        End Select

        Return filtercase

    End Function

    ''' <summary>
    ''' For each filtered voucher, every voucher in the full set with the same tracking number takes
    ''' its rate as the override. Where tracking numbers repeat among the filtered vouchers, the
    ''' later one's rate is what remains.
    ''' </summary>
    Protected Sub AdjustQuantitiesTrackingNumber(ByRef filteredStockVouchers As StockVoucherCollection, ByRef stockVouchers As StockVoucherCollection)
        Dim dr As StockVoucher, matchingVoucher As StockVoucher
        For i As Integer = 0 To filteredStockVouchers.Count - 1
            dr = filteredStockVouchers(i)
            Dim filters As New ArrayList
            filters.Add(New RecordFilter(eFieldNames.TrackingNumber, FilterCompareOperator.Is, dr.TrackingNumber))
            Dim matchingVouchers As StockVoucherCollection = GetFilteredVouchers(stockVouchers, filters)
            For k As Int32 = 0 To matchingVouchers.Count - 1
                matchingVoucher = matchingVouchers(k)
                matchingVoucher.SetOverridePrerate(dr.Rate)
            Next
        Next
    End Sub
    Protected Function GetFilteredVouchers(ByRef stockVouchers As StockVoucherCollection, ByVal filters As ArrayList) As StockVoucherCollection
        Dim filtered As Boolean, filterResult As Boolean, recfilter As RecordFilter
        Dim filteredStockVouchers As StockVoucherCollection = New StockVoucherCollection
        Dim dr As StockVoucher

        For i As Integer = 0 To stockVouchers.Count - 1
            'Look for the last incoming entry
            dr = stockVouchers.Item(i)
            ' Filters are ORed: one match is enough. With no filters, no voucher passes.
            For k As Integer = 0 To filters.Count - 1
                recfilter = filters.Item(k)
                filterResult = FilterRecords(dr, recfilter)
                filtered = filtered OrElse filterResult
            Next
            If filtered = True Then
                filteredStockVouchers.Add(dr)
                ' Resetting here stops one voucher's match from carrying over to the next.
                filtered = False
            End If

        Next
        Return filteredStockVouchers
    End Function
End Class
''' <summary>
''' One field, operator and value test, which GetFilteredVouchers applies to each voucher through
''' FilterRecords.
''' </summary>
Public Class RecordFilter

    ''' <summary>Represents the field to filter on</summary>
    Public fieldName As eFieldNames

    ''' <summary>Represents the comparison operator</summary>
    Public [operator] As FilterCompareOperator

    ''' <summary>Represents the value to compare with</summary>
    Public value As Object

    ''' <summary>Constructor taking 3 parameters</summary>     
    Public Sub New(ByVal _fieldName As eFieldNames, ByVal _operator As FilterCompareOperator, ByVal _value As Object)
        'Property setting is initialises to set values of the object.    
        MyBase.New()
        Me.fieldName = _fieldName
        Me.operator = _operator
        Me.value = _value
    End Sub
End Class
Public Class AverageValuationMethod
    Inherits BaseValuationMethod
    Implements IValuationMethod

    Private AvgRate, ConsumptionRate As Dictionary(Of String, RateAmount)


    ''' <summary>
    ''' Vouchers are handled in collection order. AvgRate lives on the object, so a second call on
    ''' the same instance starts from the totals the first call left.
    ''' </summary>
    Public Sub AdjustQuantities(ByRef stockVouchers As StockVoucherCollection, ByVal filters As System.Collections.ArrayList) Implements IValuationMethod.AdjustQuantities
        Dim stockItemID As Int32 = -1, sv As StockVoucher, uniqueItemName As String, averageRate As Decimal
        For i As Integer = 0 To stockVouchers.Count - 1
            sv = stockVouchers.Item(i)
            averageRate = GetAvgRate(i, stockVouchers, stockItemID, uniqueItemName)
            sv.SetOverridePrerate(averageRate)

        Next
    End Sub

    ''' <summary>
    ''' Moving weighted average per stock item: an inward movement adds to the quantity and amount
    ''' on hand and keeps its own rate; an outward one goes at the amount on hand over the quantity.
    ''' </summary>
    Private Function GetAvgRate(ByVal index As Int32, ByRef filteredStockVouchers As StockVoucherCollection, ByVal stockItemID As Int32, ByVal uniqueItemName As String) As Decimal
        Dim sv As StockVoucher = filteredStockVouchers(index)
        Dim onHand As RateAmount
        If AvgRate Is Nothing Then AvgRate = New Dictionary(Of String, RateAmount)
        ' For an item not yet seen, TryGetValue leaves onHand with zero quantity and zero amount.
        AvgRate.TryGetValue(sv.StockItemID.ToString, onHand)
        Dim rate As Decimal = sv.Rate
        ' Example: +10 at 5 (50) and +10 at 7 (70) leave 20 on hand worth 120. An outward 5 then
        ' goes at 120 / 20 = 6, leaving 15 worth 90. With nothing on hand, an outward movement
        ' goes at 0.
        If sv.ActualQty < 0 Then rate = If(onHand.QtyOnHand = 0, 0D, onHand.Amount / onHand.QtyOnHand)
        AvgRate(sv.StockItemID.ToString) = onHand + New RateAmount(sv.ActualQty, sv.ActualQty * rate)
        Return rate
    End Function
End Class
''' <summary>
''' Quantity and amount on hand, added field by field with +.
''' </summary>
Public Structure RateAmount
    Public QtyOnHand As Decimal, Amount As Decimal

    Public Sub New(ByVal QtyOnHand As Decimal, ByVal Amount As Decimal)
        Me.QtyOnHand = QtyOnHand : Me.Amount = Amount
    End Sub

    Public Shared Operator +(ByVal Item1 As RateAmount, ByVal Item2 As RateAmount) As RateAmount
        Return New RateAmount(Item1.QtyOnHand + Item2.QtyOnHand, Item1.Amount + Item2.Amount)
    End Operator
End Structure
Public Class FIFOValuationMethod
    Inherits BaseValuationMethod
    Implements IValuationMethod

    Private Inwards As Dictionary(Of String, StockVoucherCollection)
    Public Sub AdjustQuantities(ByRef stockVouchers As StockVoucherCollection, ByVal filters As System.Collections.ArrayList) Implements IValuationMethod.AdjustQuantities
        ' A fresh lot dictionary on each call, so valuation starts with no stock on hand. False
        ' takes the earliest lots first.
        Inwards = New Dictionary(Of String, StockVoucherCollection)
        ValueByLots(stockVouchers, Inwards, False)
    End Sub
End Class
Public Class LastPurchaseValuationMethod
    Inherits BaseValuationMethod
    Implements IValuationMethod

    ''' <summary>
    ''' Every movement goes at the item's last purchase rate, so the closing stock does too.
    ''' </summary>
    Public Sub AdjustQuantities(ByRef stockVouchers As StockVoucherCollection, ByVal filters As System.Collections.ArrayList) Implements IValuationMethod.AdjustQuantities
        For i As Integer = 0 To stockVouchers.Count - 1
            ' Each search starts from the last voucher, so every voucher, inward or outward, gets
            ' its item's latest inward rate. An item with no inward movement gets no override.
            LookupRateTop2Bottom(stockVouchers.Count - 1, stockVouchers(i), stockVouchers)
        Next
    End Sub
End Class
Public Class LIFOValuationMethod
    Inherits BaseValuationMethod
    Implements IValuationMethod

    Private Inwards As Dictionary(Of String, StockVoucherCollection)

    Public Sub AdjustQuantities(ByRef stockVouchers As StockVoucherCollection, ByVal filters As System.Collections.ArrayList) Implements IValuationMethod.AdjustQuantities
        ' A fresh lot dictionary on each call. True takes the newest lots first.
        Inwards = New Dictionary(Of String, StockVoucherCollection)
        ValueByLots(stockVouchers, Inwards, True)
    End Sub


End Class
Public Class StandardCostValuationMethod
    Inherits BaseValuationMethod
    Implements IValuationMethod

    Private Inwards As Dictionary(Of String, StockVoucherCollection)
    Public Sub AdjustQuantities(ByRef stockVouchers As StockVoucherCollection, ByVal filters As System.Collections.ArrayList) Implements IValuationMethod.AdjustQuantities

    End Sub
End Class

''' <summary>
''' Combine keeps the other side's value and drops this one's, so combining 5 with 8 gives 8.
''' </summary>
Public NotInheritable Class LastValueSummary
    Inherits SummaryBase
    Private _LastValue As Decimal
    Public Shared Empty As LastValueSummary

    Shared Sub New()
        ' Built once when the class is first used, and shared by every record without a value.
        Empty = New LastValueSummary(0)
    End Sub
    ''' <summary>
    ''' Each record starts from its own value. A missing value gives the shared Empty (0).
    ''' </summary>
    Public Shared Function CreateSummaryMethod(ByVal sd As SummaryDescriptor, ByVal record As Record) As Syncfusion.Collections.BinaryTree.ITreeTableSummary
        Dim obj As Object = sd.GetValue(record)
        If obj Is Nothing OrElse TypeOf obj Is DBNull Then Return LastValueSummary.Empty
        Return New LastValueSummary(Convert.ToDouble(obj))
    End Function

    Public Sub New(ByVal lastValue As Double)
        'Property setting is initialises to set values of the object.
        _LastValue = CDec(lastValue)
    End Sub
    Public ReadOnly Property LastValue() As Decimal
        Get
            Return _LastValue
        End Get
    End Property

    Public Overrides Function Combine(ByVal other As Syncfusion.Grouping.SummaryBase) As Syncfusion.Grouping.SummaryBase
        Return Me.Combine(CType(other, LastValueSummary))
    End Function


    Public Overloads Function Combine(ByVal other As LastValueSummary) As LastValueSummary
        Return New LastValueSummary(other._LastValue)
    End Function

    Public Overrides Function ToString() As String
        Return "Minimum=" & _LastValue.ToString("0.##")
    End Function


End Class
End Namespace
