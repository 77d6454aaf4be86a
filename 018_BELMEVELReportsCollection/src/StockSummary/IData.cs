/*
 * Wraps the top-level list of stock-summary rows.
 */
namespace BELMEVEL.Reports.Collection.StockSummary {
    public interface IData {
        IRowCollection Rows { get; set; }
        string ToString();
    }
}
