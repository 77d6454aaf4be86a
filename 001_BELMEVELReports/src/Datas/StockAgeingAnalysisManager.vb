Namespace Datas
    ''' <summary>Builds the stock ageing analysis (stock on hand by age) of the stock ageing report.</summary>
    Public Class StockAgeingAnalysisManager
        ''' <summary>The age brackets, in days before the as-on date: from, to (inclusive).</summary>
        Public Shared ReadOnly Brackets As Integer(,) = {{0, 30}, {31, 60}, {61, 90}, {91, 180}, {181, Integer.MaxValue}}

        ''' <summary>
        ''' The stock of the item group and item (0: all) as on endDate, grouped by age: each item's
        ''' closing stock (GetStockBalances) is taken, first in first out, as what is left of its
        ''' latest receipts (StockVoucherLines coming in; the opening balance the oldest), and each
        ''' part goes to the bracket of its receipt's age at the receipt's rate. A row per item (also
        ''' keyed by its name) with a column per bracket, DateRanges the brackets' dates. The item
        ''' group and the filter criteria narrow nothing yet: items keep no group id (their group
        ''' is a name).
        ''' </summary>
        Public Function GetAgeingAnalysisData(ByVal itemGroupID As Integer, ByVal itemID As Integer, ByVal criteria As String, ByVal endDate As Date, ByVal method As StockValuation.eValuationMethod) As Object
            Dim data As New BELMEVEL.Reports.Collection.AgeingAnalysis.Data With {.Rows = New BELMEVEL.Reports.Collection.AgeingAnalysis.RowCollection, .DateRanges = New BELMEVEL.Reports.Collection.AgeingAnalysis.DateRangeCollection}
            For b As Integer = 0 To Brackets.GetUpperBound(0)
                data.DateRanges.Add(New BELMEVEL.Reports.Collection.AgeingAnalysis.DateRange(If(Brackets(b, 1) = Integer.MaxValue, Date.MinValue, endDate.AddDays(-Brackets(b, 1))), endDate.AddDays(-Brackets(b, 0))))
            Next
            Dim db As New DBMisc
            For Each item As DataRow In ReportsCore.modDeclare.GetStockBalances(Date.MinValue, endDate).Rows
                Dim left As Decimal = CDec(item("ClosingQty"))
                If left <= 0 OrElse (itemID <> 0 AndAlso CInt(item("ID")) <> itemID) Then Continue For
                Dim row As New BELMEVEL.Reports.Collection.AgeingAnalysis.Row With {.ID = CInt(item("ID")), .Name = item("Name").ToString(), .TotalQuantity = left, .Columns = New BELMEVEL.Reports.Collection.AgeingAnalysis.ColumnCollection}
                Dim columns(Brackets.GetUpperBound(0)) As BELMEVEL.Reports.Collection.AgeingAnalysis.Column
                For b As Integer = 0 To columns.Length - 1
                    columns(b) = New BELMEVEL.Reports.Collection.AgeingAnalysis.Column With {.Name = If(Brackets(b, 1) = Integer.MaxValue, "Over " & (Brackets(b, 0) - 1) & " days", Brackets(b, 0) & "-" & Brackets(b, 1) & " days")}
                    row.Columns.Add(columns(b))
                Next
                Dim receipts As DataTable = db.GetDataTableSQL("SELECT VoucherDate, Quantity, Rate FROM StockVoucherLines WHERE StockItemsID = @p0 AND Direction = 1 AND VoucherDate <= @p1 " &
                    "UNION ALL SELECT @p2, ISNULL(Openingbalance, 0), ISNULL(Openingrate, 0) FROM tblStockItem WHERE ID = @p0 ORDER BY VoucherDate DESC", CInt(item("ID")), endDate, New Date(1900, 1, 1))
                For Each receipt As DataRow In receipts.Rows
                    If left <= 0 Then Exit For
                    Dim qty As Decimal = Math.Min(left, CDec(receipt("Quantity")))
                    Dim age As Integer = CInt((endDate - CDate(receipt("VoucherDate"))).TotalDays)
                    Dim b As Integer = Enumerable.Range(0, columns.Length).First(Function(i) age <= Brackets(i, 1))
                    columns(b).Quantity += qty
                    columns(b).Value += Math.Round(qty * CDec(receipt("Rate")), 2)
                    left -= qty
                Next
                data.Rows.Add(row)
                data(row.Name) = row
            Next
            Return data
        End Function
    End Class
End Namespace
