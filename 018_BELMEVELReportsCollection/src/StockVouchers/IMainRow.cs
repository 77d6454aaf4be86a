/*
 * Holds one stock item's voucher register: its voucher rows, totals of inward, outward and closing
 * quantity and amount and of consumption, and the item's Symbol and DecimalPlaces.
 */
namespace BELMEVEL.Reports.Collection.StockVouchers {
    public interface IMainRow {
        int DecimalPlaces { get; set; }
        string StockItemName { get; set; }
        string Symbol { get; set; }
        string ToString();
        decimal TotalClosingAmount { get; set; }
        decimal TotalClosingQty { get; set; }
        decimal TotalConsumption { get; set; }
        decimal TotalInwardAmount { get; set; }
        decimal TotalInwardQty { get; set; }
        decimal TotalOutwardAmount { get; set; }
        decimal TotalOutwardQty { get; set; }
        IVouchersRowCollection VouchersRows { get; set; }
    }
}
