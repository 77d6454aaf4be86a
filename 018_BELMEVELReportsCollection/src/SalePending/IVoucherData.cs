/*
 * Splits sale-pending voucher rows into BillsMade and BillsNotMade lists and carries report totals
 * for initial quantity, quantity, rate and value, with a Symbol and DecimalPlaces.
 */
namespace BELMEVEL.Reports.Collection.SalePending {
    public interface IVoucherData {
        IVoucherRowCollection BillsMade { get; set; }
        IVoucherRowCollection BillsNotMade { get; set; }
        int DecimalPlaces { get; set; }
        string Symbol { get; set; }
        string ToString();
        decimal TotalInitialQty { get; set; }
        decimal TotalQty { get; set; }
        decimal TotalRate { get; set; }
        decimal TotalValue { get; set; }
    }
}
