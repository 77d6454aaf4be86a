' Builds the stock group or category analysis report. Putdata maps each stock item to the name of
' its group or category, reads the period's stock balances and keeps only the items that moved in
' or out. It then groups those items by name and rolls item figures up into group rows and grand
' totals on one MainRow. GetData returns that MainRow, and Options must first hold a
' ParamCategoryAnalysis because Putdata reads its dates and AnalysisBy directly.
#Region "Imports"
Imports System
Imports System.Data
Imports ADODB
Imports Syncfusion.Grouping
Imports BELMEVEL.Reports.Collection
Imports Syncfusion.Grid.Grouping

#End Region

#Region "class StockGroupCategoryAnalysisData"
<Serializable()> Public Class StockGroupCategoryAnalysisData
    Implements IReportData, IDisposable

    Public Displayoptions As ParamCategoryAnalysis
    Private xp As BaseMasterHierarchy
    Private TotalInQty As Decimal
    Private TotalOutQty As Decimal
    Private iLevel As Integer
    Private CurrentLevel As Integer
    Private rsCategory As Recordset
    Private rsShape As Recordset


    Private Function Multicurrency(ByVal Multipler As Decimal, ByRef data As Collection.StockAnalysis.MainRow)

    End Function

    Private Sub GetStockAnalysisRows(ByVal rows As Collection.StockAnalysis.StockAnalysisRowArrayList, ByVal Multipler As Decimal)

    End Sub

    'get the Data
    Public Function GetData() As Object Implements IReportData.GetData
        Return Putdata()
    End Function
    'get /set the Options
    Public Property Options() As Object Implements IReportData.Options
        Get
            Return Displayoptions
        End Get
        Set(ByVal Value As Object)
            ' CType throws InvalidCastException for a value of any other options type.
            Displayoptions = CType(Value, ParamCategoryAnalysis)
        End Set
    End Property

    ''' <summary>
    ''' The stock groups (or categories, as the options analyse by) of the stock items: the group
    ''' (category) the item screen gives them (Parentgroupid, Categoryid), else the one the Excel stock
    ''' item import names (StockGroupName, StockCategoryName), else Primary; each
    ''' with what its items took in (quantity, value) and sent out (quantity, value billed) over the
    ''' options' period, the items under it, and the totals.
    ''' </summary>
    Private Function Putdata() As Collection.StockAnalysis.MainRow
        Dim main As New Collection.StockAnalysis.MainRow With {.StockAnalysisRows = New Collection.StockAnalysis.StockAnalysisRowArrayList}
        ' COALESCE prefers the linked master's name and falls back to the name stored on the item
        ' row. The LEFT JOIN keeps items whose link matches no master row.
        Dim sql As String = If(Displayoptions.AnalysisBy = eAnalysisBy.StockCategory, "SELECT s.ID, COALESCE(c.Name, s.StockCategoryName) AS Under FROM tblStockItem s LEFT JOIN tblStockCategory c ON c.ID = s.Categoryid",
            "SELECT s.ID, COALESCE(g.Name, s.StockGroupName) AS Under FROM tblStockItem s LEFT JOIN StockGroup g ON g.StockGroupID = s.Parentgroupid")
        Dim names As New Dictionary(Of Integer, String)
        For Each r As DataRow In New DBMisc().GetDataTableSQL(sql).Rows
            ' Null or empty names become Primary, so unassigned items still form one group. The
            ' dictionary is keyed by item ID, so a repeated ID keeps the last name read.
            names(CInt(r("ID"))) = If(IsDBNull(r("Under")) OrElse r("Under").ToString() = "", "Primary", r("Under").ToString())
        Next
        ' Items with zero in and zero out quantity are dropped, even when their values are not
        ' zero.
        Dim items As DataRow() = ReportsCore.modDeclare.GetStockBalances(Displayoptions.StartDate, Displayoptions.EndDate).Select().Where(Function(r) CDec(r("InQuantity")) <> 0 OrElse CDec(r("OutQuantity")) <> 0).ToArray()
        ' Groups come out in ascending name order. Every balance row's ID must appear in the name
        ' query, or the dictionary lookup throws.
        For Each g As IGrouping(Of String, DataRow) In items.GroupBy(Function(r) names(CInt(r("ID")))).OrderBy(Function(x) x.Key)
            Dim group As New Collection.StockAnalysis.StockAnalysisRow With {.Particulars = g.Key, .StockItemRows = New Collection.StockAnalysis.StockItemRowArrayList}
            For Each r As DataRow In g
                Dim item As New Collection.StockAnalysis.StockItemRow With {.ID = CInt(r("ID")), .Particulars = r("Name").ToString(), .InQty = CDec(r("InQuantity")), .InValue = CDec(r("InAmount")), .OutQty = CDec(r("OutQuantity")), .OutValue = CDec(r("Sales"))}
                ' A rate is value over quantity rounded to two places and is left unset at zero
                ' quantity; for example, InValue 1000 over InQty 3 gives 333.33. OutValue comes
                ' from the Sales column, so the out rate is the billed rate.
                If item.InQty <> 0 Then item.InRate = Math.Round(item.InValue / item.InQty, 2)
                If item.OutQty <> 0 Then item.OutRate = Math.Round(item.OutValue / item.OutQty, 2)
                group.StockItemRows.Add(item)
                group.InQty += item.InQty : group.InValue += item.InValue : group.OutQty += item.OutQty : group.OutValue += item.OutValue
            Next
            ' Group rates come from the summed values and quantities, not from averaging item
            ' rates: 10 units at 5 plus 30 units at 9 gives 300/40 = 7.5, not 7.
            If group.InQty <> 0 Then group.InRate = Math.Round(group.InValue / group.InQty, 2)
            If group.OutQty <> 0 Then group.OutRate = Math.Round(group.OutValue / group.OutQty, 2)
            main.StockAnalysisRows.Add(group)
            ' Grand totals add up quantities and values only; no total rate is set on the MainRow.
            main.InQtyTotal += group.InQty : main.InValueTotal += group.InValue : main.OutQtyTotal += group.OutQty : main.OutValueTotal += group.OutValue
        Next
        Return main
    End Function

    Private Sub GetShapeNew()
    End Sub


    Private Function PutCategoryItems(ByVal Id As Integer) As Collection.StockAnalysis.StockAnalysisRowArrayList
        Return Nothing
    End Function

    Private Function EvaluateXPath(ByVal xPath As String, ByVal sString As String) As String
        Return Nothing
    End Function


    Private Sub CalculateValues(ByVal ID As Integer, ByRef parentRow As Collection.StockAnalysis.StockAnalysisRow)

    End Sub


#Region "IDisposable Members"


    Public Sub Dispose() Implements IDisposable.Dispose

    End Sub

#End Region
End Class

#End Region
