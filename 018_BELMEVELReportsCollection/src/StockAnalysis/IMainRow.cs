/*
 * Top level of the stock analysis: inward and outward quantity and value totals with their
 * symbols, and the concrete lists of analysis rows and item rows.
 */
namespace BELMEVEL.Reports.Collection.StockAnalysis {
    public interface IMainRow {
        decimal InQtyTotal { get; set; }
        string InSymbol { get; set; }
        decimal InValueTotal { get; set; }
        decimal OutQtyTotal { get; set; }
        string OutSymbol { get; set; }
        decimal OutValueTotal { get; set; }
        StockAnalysisRowArrayList StockAnalysisRows { get; set; }
        StockItemRowArrayList StockItemRows { get; set; }
        string ToString();
    }
}
