Namespace Datas
    ''' <summary>Builds the stock ageing analysis (stock on hand by age) of the stock ageing report.</summary>
    Public Class StockAgeingAnalysisManager
        ''' <summary>
        ''' The stock of the item group and item (0: all) that the filter criteria select, valued by
        ''' method as on endDate, grouped by age. Only the empty result is built yet: the stock
        ''' queries it needs are not in the schema (a gap left for the data layer).
        ''' </summary>
        Public Function GetAgeingAnalysisData(ByVal itemGroupID As Integer, ByVal itemID As Integer, ByVal criteria As String, ByVal endDate As Date, ByVal method As StockValuation.eValuationMethod) As Object
            Return New BELMEVEL.Reports.Collection.AgeingAnalysis.Data
        End Function
    End Class
End Namespace
