/*
 * Declares one stock item line of the reorder-status report: closing stock, pending purchase and
 * sales orders, net available, reorder level, minimum reorder quantity, shortfall and order to be
 * placed. Every value is only stored; none is computed here.
 */
namespace BELMEVEL.Reports.Collection.ReorderStatus {
    public interface IRow {
        decimal ClosingStock { get; set; }
        int DecimalPlaces { get; set; }
        string ItemName { get; set; }
        decimal MinReorderQty { get; set; }
        decimal NettAvailable { get; set; }
        decimal OrderToBePlaced { get; set; }
        decimal PurchaseOrderPending { get; set; }
        decimal ReorderLevel { get; set; }
        decimal SalesOrderDue { get; set; }
        decimal ShortFall { get; set; }
        string StockItemID { get; set; }
        string Symbol { get; set; }
        string ToString();
    }
}
