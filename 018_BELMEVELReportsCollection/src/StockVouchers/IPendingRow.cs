/*
 * Declares one pending entry under a stock voucher, by voucher id, number and date, with
 * Particulars and a quantity.
 */
namespace BELMEVEL.Reports.Collection.StockVouchers {
    using System;

    public interface IPendingRow : IComparable {
        string Particulars { get; set; }
        decimal Qty { get; set; }
        string ToString();
        DateTime VoucherDate { get; set; }
        string VoucherNo { get; set; }
        int VouchersId { get; set; }
    }
}
