' Loads stock vouchers into the shared stockVouchers field, values them with a method chosen by
' enum, and reads closing totals back from the resulting grouping engine. Calls must run in order:
' CreateStockVoucherCollection fills stockVouchers, Calculate adjusts and groups them and installs
' the method's engine as MyEngine with two sum summaries, and GetValuesMy walks MyEngine's primary
' group rows to total quantity and value. Calculate uses stockVouchers as last set, and
' GetValuesMy reads MyEngine as Calculate last left it.
Imports BELMEVEL.Reports.Collection

Namespace StockValuation
''' <summary>
''' Keeps two grouping engines side by side, MyEngine for BELMEVEL.Grouping and Engine for Syncfusion,
''' plus the voucher collection they work on.
''' </summary>
Public Class ValuationMethodFactory

#Region "Class Members"

    '------------------------------------------------------------------------------------------------------------------------------
    Public MyEngine As BELMEVEL.Grouping.Engine
    Public Engine As Syncfusion.Grouping.Engine
    ''' <summary>
    ''' Set by CreateStockVoucherCollection and read by Calculate, which adjusts the vouchers in
    ''' place through the valuation method.
    ''' </summary>
    Public stockVouchers As BELMEVEL.Reports.Collection.StockVoucherCollection

    '------------------------------------------------------------------------------------------------------------------------------
    Private ValuationMethods As HasValuationMethod

#End Region

#Region "Used In Source"

    '------------------------------------------------------------------------------------------------------------------------------
    Public Sub New()

    End Sub

    Public Sub New(ByVal b As Boolean)

    End Sub


    '------------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' The stock movements matching criteria, in date order; they become the collection the
    ''' factory values.
    ''' </summary>
    Public Function CreateStockVoucherCollection(ByVal criteria As String, Optional ByVal bAllVouchers As Boolean = False, Optional ByVal bCache As Boolean = True) As BELMEVEL.Reports.Collection.StockVoucherCollection
        ' Only criteria is passed on; the optional flags do not reach GetStockVouchers. The result
        ' also replaces the field Calculate works on.
        stockVouchers = GetStockVouchers(criteria)
        Return stockVouchers
    End Function

    Private Sub CalculatePhysicalStock(ByRef stockVoucherCol As BELMEVEL.Reports.Collection.StockVoucherCollection)

    End Sub


    '------------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Values the vouchers by method and groups them by stock item in MyEngine, with the closing
    ''' quantity and amount summed per item.
    ''' </summary>
    Public Sub Calculate(ByVal method As eValuationMethod, ByVal filters As ArrayList)
        ' A new valuation object is made on each call; a method value GetValuationMethod does not
        ' list gives Nothing and fails at the next line.
        Dim valuation As IValuationMethod = GetValuationMethod(method)
        valuation.AdjustQuantities(stockVouchers, filters)
        ' The chosen method must derive from BaseValuationMethod, since Grouping and
        ' GroupingEngine are reached through this cast.
        CType(valuation, BaseValuationMethod).Grouping(stockVouchers)
        ' MyEngine is replaced by the method's own engine, so the summaries below are added to the
        ' engine that is then generated.
        MyEngine = CType(valuation, BaseValuationMethod).GroupingEngine
        SetSummariesMyEngine()
        ' Runs after the summaries are registered so the per-row totals exist when GetValuesMy
        ' reads them.
        MyEngine.Generate()
    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    Public Sub CalculateDefault(ByVal filters As ArrayList)

    End Sub

#End Region

#Region " Temp Methods "

    ''' <summary>
    ''' Closing quantity and closing amount (in eSummary order), summed.
    ''' </summary>
    Public Sub SetSummariesMyEngine()
        ' GetValueMy reads these back by eSummary value, so this order has to match eSummary.
        MyEngine.Summaries.Add(eSummary.ClosingQuantity.ToString, "ActualQty", AddressOf BELMEVEL.Grouping.SumSummary.CreateSummaryDelegate)
        MyEngine.Summaries.Add(eSummary.ClosingAmount.ToString, "Amount", AddressOf BELMEVEL.Grouping.SumSummary.CreateSummaryDelegate)
    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    Public Sub SetSummaries()

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    Public Sub SetSummariesToGetClosingStockForOpeningStock()

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    Public Sub SetSummariesForStockSummary()

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    Public Sub SetSummariesForAgeing()

    End Sub
    Public Sub SetSummariesForAgeing(ByVal v As ValuationMethodFactory, ByVal fieldName As String)

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    Public Sub GetValues(ByVal method As eValuationMethod, ByRef detail As StockDetails)

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    Public Sub GetValue(ByVal summaries() As Syncfusion.Collections.BinaryTree.ITreeTableSummary, ByVal method As eValuationMethod, ByRef detail As StockDetails)

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------
    Public Function GetValuationMethod(ByVal method As eValuationMethod) As IValuationMethod
        ' Each recognised method gets a fresh instance; any other value falls through to Nothing.
        Select Case method
            Case eValuationMethod.AverageCost
                Return New AverageValuationMethod()
            Case eValuationMethod.FIFO
                Return New FIFOValuationMethod()
            Case eValuationMethod.LIFO
                Return New LIFOValuationMethod()
            Case eValuationMethod.LastPurchaseCost
                Return New LastPurchaseValuationMethod()
            Case eValuationMethod.StandardCost
                Return New StandardCostValuationMethod()
        End Select
        Return Nothing
    End Function

    '------------------------------------------------------------------------------------------------------------------------------
    Public Shared Function GetOpeningStockValue(ByVal openingForDate As Date, ByVal iGodownID As Integer, Optional ByVal criteria As String = " 1=1 ") As BELMEVEL.Reports.Collection.StockVoucherCollection
        Return Nothing
    End Function

    '------------------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' The closing stock of all the items Calculate grouped.
    ''' </summary>
    Public Sub GetValuesMy(ByVal method As eValuationMethod, ByRef detail As StockDetails)
        ' The caller's StockDetails is discarded and totals restart from a new object on every
        ' call.
        detail = New StockDetails
        ' Needs Calculate to have run first; one group row is read per stock item, each through
        ' its summary row.
        For Each item As BELMEVEL.Grouping.GroupRow In MyEngine.PrimaryGroup.GroupRowCollection
            GetValueMy(item.SummaryRow, method, detail)
        Next
    End Sub
    ''' <summary>
    ''' Takes a BELMEVEL.Grouping.SummaryRow where GetValue takes an array of Syncfusion summaries.
    ''' </summary>
    Public Sub GetValueMy(ByVal summaries As BELMEVEL.Grouping.SummaryRow, ByVal method As eValuationMethod, ByRef detail As StockDetails)
        ' Both sums are converted to Decimal and added to running totals, so detail ends up
        ' holding totals over all rows passed in.
        detail.ClosingQuantity += CDec(CType(summaries.Summaries(eSummary.ClosingQuantity).SummaryObject, BELMEVEL.Grouping.SumSummary).Sum())
        detail.ClosingValue += CDec(CType(summaries.Summaries(eSummary.ClosingAmount).SummaryObject, BELMEVEL.Grouping.SumSummary).Sum())
        ' The rate is recomputed from the running totals, giving a quantity-weighted average: rows
        ' of 10 qty/50 value and 5 qty/25 value give 15 and 75, rate 5. While the running quantity
        ' is zero the rate is left as it was.
        If detail.ClosingQuantity <> 0 Then detail.ConsumptionRate = detail.ClosingValue / detail.ClosingQuantity
    End Sub

    Public Function CreateStockVoucherCollectionFast(ByVal criteria As String, Optional ByVal bAllVouchers As Boolean = False) As BELMEVEL.Reports.Collection.StockVoucherCollection
        Return Nothing
    End Function

    ''' <summary>
    ''' One flag per valuation method; HasZero has no matching case in GetValuationMethod.
    ''' </summary>
    <Serializable()> _
    Public Structure HasValuationMethod
        Dim HasAverage As Boolean
        Dim HasFIFO As Boolean
        Dim HasLIFO As Boolean
        Dim HasZero As Boolean
        Dim HasLastPurchaseCost As Boolean
        Dim HasStandardCost As Boolean
    End Structure

#End Region

End Class

End Namespace
