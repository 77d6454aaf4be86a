/*
 * Declares the stock-query result for one item: name, part number, group, category and remarks,
 * closing balance and value, cost price, standard and selling rates, and its last purchase and
 * last sale.
 */
namespace BELMEVEL.Reports.Collection.StockQuery {
    public interface IStockQueryRow {
        string Category { get; set; }
        /// <summary>
        /// CategoryDetails and GodownBatchDetails are typed to interfaces, so any implementation of
        /// those list interfaces can be assigned.
        /// </summary>
        ICategoryRowCollection CategoryDetails { get; set; }
        decimal ClosingBalance { get; set; }
        decimal ClosingValue { get; set; }
        decimal CostPrice { get; set; }
        int DecimalPlaces { get; set; }
        decimal GdBtTotal { get; set; }
        IGodownBatchRowCollection GodownBatchDetails { get; set; }
        string Group { get; set; }
        decimal ItemTotal { get; set; }
        string ItemTotalUnit { get; set; }
        IPurchasedSold LastPurchasedOn { get; set; }
        IPurchasedSold LastSoldOn { get; set; }
        string Name { get; set; }
        string PartNo { get; set; }
        decimal Rate { get; set; }
        string Remarks { get; set; }
        decimal SellingRate { get; set; }
        decimal StdSellingPrice { get; set; }
        string Symbol { get; set; }
        string ToString();
        int VoucherId { get; set; }
    }
}
