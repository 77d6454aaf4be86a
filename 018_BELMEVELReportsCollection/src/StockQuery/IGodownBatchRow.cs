/*
 * Declares a quantity held in one godown and batch, with its Symbol.
 */
namespace BELMEVEL.Reports.Collection.StockQuery {
    public interface IGodownBatchRow {
        string Batch { get; set; }
        string Godown { get; set; }
        decimal Quantity { get; set; }
        string Symbol { get; set; }
        string ToString();
    }
}
