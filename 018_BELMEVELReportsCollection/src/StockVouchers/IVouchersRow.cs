/*
 * Declares one voucher in a stock item's register: number, type, date and narration, inward,
 * outward and closing quantity and amount, consumption, and the pending entries under it.
 */
namespace BELMEVEL.Reports.Collection.StockVouchers {
    using System;

    public interface IVouchersRow {
        decimal ClosingAmount { get; set; }
        decimal ClosingQty { get; set; }
        decimal Consumption { get; set; }
        decimal InwardAmount { get; set; }
        decimal InwardQty { get; set; }
        string Narration { get; set; }
        decimal OutwardAmount { get; set; }
        decimal OutwardQty { get; set; }
        string Particulars { get; set; }
        IPendingRowCollection PendingRows { get; set; }
        string ToString();
        DateTime VoucherDate { get; set; }
        string VoucherNo { get; set; }
        int VouchersId { get; set; }
        string VoucherType { get; set; }
    }
}
