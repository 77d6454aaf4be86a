/*
 * Groups order-details voucher rows into Cleared, Goods and Outstanding lists, each a concrete
 * VoucherRowCollection.
 */
namespace BELMEVEL.Reports.Collection.OrderDetails {
    public interface IVoucherData {
        VoucherRowCollection Cleared { get; set; }
        VoucherRowCollection Goods { get; set; }
        VoucherRowCollection Outstanding { get; set; }
        string ToString();
    }
}
