' Checks closing stock quantity and value under four valuation methods over one fixed set of stock
' movements. The constructor points the session at the shared company database and, once per run,
' creates and fills StockVouchers. ClosingStock builds a ValuationMethodFactory, loads the
' vouchers, calculates with the chosen method and reads the resulting StockDetails back. The
' theory compares that result with values worked out by hand.
Imports BELMEVEL.StockValuation
Imports BELMEVEL.Reports.Collection

''' <summary>
''' Stock valuation: the company's stock movements (StockVouchers) valued by a method and
''' grouped by item in the grouping engine, giving the closing stock.
''' </summary>
<Collection("Database")>
Public Class StockValuationTests
    ''' <summary>
    ''' Shared because xUnit makes a new instance for every test, while the table may be created
    ''' only once in the shared database.
    ''' </summary>
    Private Shared created As Boolean

    Public Sub New(ByVal db As SqlServerFixture)
        ' Set before the early return so that every test reads from the company database, not only
        ' the first.
        gCompany.Database = SqlServerFixture.CompanyDatabase
        If created Then Return
        created = True
        ' The rows go in out of date order (an issue is inserted before a receipt dated earlier),
        ' and the expected values below follow date order; issues carry rate and amount 0.
        db.Execute(SqlServerFixture.CompanyDatabase,
            "CREATE TABLE StockVouchers (StockItemID INT, VoucherDate DATETIME, ActualQty DECIMAL(18,4), Rate DECIMAL(18,4), Amount DECIMAL(18,2), TrackingNumber NVARCHAR(50))",
            "INSERT INTO StockVouchers VALUES (1, '2026-04-01', 10, 10, 100, NULL)",
            "INSERT INTO StockVouchers VALUES (2, '2026-04-01', 4, 5, 20, NULL)",
            "INSERT INTO StockVouchers VALUES (1, '2026-04-03', -15, 0, 0, NULL)",
            "INSERT INTO StockVouchers VALUES (1, '2026-04-02', 10, 12, 120, NULL)",
            "INSERT INTO StockVouchers VALUES (2, '2026-04-05', -2, 0, 0, NULL)",
            "INSERT INTO StockVouchers VALUES (1, '2026-04-04', 5, 14, 70, NULL)")
    End Sub

    ''' <summary>
    ''' The factory is used in a fixed order: build the voucher collection, calculate, then read the
    ''' details out through GetValuesMy's ByRef argument.
    ''' </summary>
    Private Shared Function ClosingStock(ByVal method As eValuationMethod) As StockDetails
        Dim v As New ValuationMethodFactory
        v.CreateStockVoucherCollection("")
        v.Calculate(method, New ArrayList)
        Dim detail As StockDetails = Nothing
        v.GetValuesMy(method, detail)
        Return detail
    End Function

    ' Item 1: in 10 @ 10, in 10 @ 12, out 15, in 5 @ 14; item 2: in 4 @ 5, out 2.
    <Theory>
    <InlineData(eValuationMethod.FIFO, "140.00")>        ' item 1: 5 @ 12 + 5 @ 14; item 2: 2 @ 5
    <InlineData(eValuationMethod.LIFO, "130.00")>        ' item 1: 5 @ 10 + 5 @ 14
    <InlineData(eValuationMethod.AverageCost, "135.00")> ' item 1: out at 11, so 290 - 165
    <InlineData(eValuationMethod.LastPurchaseCost, "150.00")> ' item 1: 10 @ 14
    Public Sub ClosingValueFollowsTheMethodsRule(ByVal method As eValuationMethod, ByVal expected As String)
        Dim detail = ClosingStock(method)
        ' 12 is the quantity left whatever the method: item 1 has 10 + 10 - 15 + 5 = 10 and item 2
        ' has 4 - 2 = 2.
        Assert.Equal(12D, detail.ClosingQuantity)
        ' The invariant culture makes the decimal separator a point on any machine.
        Assert.Equal(expected, detail.ClosingValue.ToString("0.00", Globalization.CultureInfo.InvariantCulture))
    End Sub
End Class
