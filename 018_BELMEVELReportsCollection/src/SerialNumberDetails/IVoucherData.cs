/*
 * Pairs a stock item name with its serial-number voucher rows.
 */
namespace BELMEVEL.Reports.Collection.SerialNumberDetails {
    public interface IVoucherData {
        string StockItemName { get; set; }
        VoucherRowCollection VoucherRows { get; set; }
        string ToString();
    }
}
