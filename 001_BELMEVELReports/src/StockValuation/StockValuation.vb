Namespace Global.BELMEVEL.StockValuation
    ''' <summary>
    ''' The stock of one item, godown and batch valued up to a date: its closing quantity, value and
    ''' rate. Guess: the rate is the closing value over the closing quantity of the item's stock
    ''' movements (StockVouchers) up to the end date.
    ''' </summary>
    Public Class StockValuation
        Private ReadOnly mMethod As eValuationUpto
        Private ReadOnly mEndDate As Date

        Public Sub New(ByVal Method As eValuationUpto, ByVal endDate As Date)
            mMethod = Method
            mEndDate = endDate
        End Sub

        Public Function GetStockData(ByVal GodownID As Integer, ByVal StockItemID As Integer, ByVal BatchName As String) As StockData
            Dim dt As DataTable = New DBMisc().GetDataTableSQL("SELECT SUM(ActualQty) AS Qty, SUM(Amount) AS Amount FROM StockVouchers WHERE StockItemID = @p0 AND GodownID = @p1 AND ISNULL(BatchName, '') = @p2 AND VoucherDate <= @p3", StockItemID, GodownID, If(BatchName, ""), mEndDate)
            Dim data As New StockData
            If dt.Rows.Count > 0 Then
                data.mvarClosingStock.Quantity = CheckNullDecimal(dt.Rows(0)("Qty"))
                data.mvarClosingStock.Value = CheckNullDecimal(dt.Rows(0)("Amount"))
                If data.mvarClosingStock.Quantity <> 0 Then data.mvarClosingStock.Rate = data.mvarClosingStock.Value / data.mvarClosingStock.Quantity
            End If
            Return data
        End Function

        ''' <summary>The valued stock: its closing figures.</summary>
        Public Class StockData
            Public mvarClosingStock As New StockFigures
        End Class

        ''' <summary>A quantity with its value and rate.</summary>
        Public Class StockFigures
            Public Quantity As Decimal
            Public Value As Decimal
            Public Rate As Decimal
        End Class
    End Class
End Namespace
