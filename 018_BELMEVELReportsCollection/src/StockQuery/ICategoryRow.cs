/*
 * Declares one item under a stock-query category, with its quantity, cost, sale price and Symbol.
 */
namespace BELMEVEL.Reports.Collection.StockQuery {
    public interface ICategoryRow {
        decimal Cost { get; set; }
        string ID { get; set; }
        string ItemName { get; set; }
        decimal Quantity { get; set; }
        decimal SalePrice { get; set; }
        string Symbol { get; set; }
        string ToString();
    }
}
