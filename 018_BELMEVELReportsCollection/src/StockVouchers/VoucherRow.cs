using System;

namespace BELMEVEL.Reports.Collection.StockVouchers
{
    /// <summary>
    /// A row under a stock item in the stock vouchers report: a voucher (or one of its sub-entries),
    /// whether it brings goods in or sends them out, its quantity, rate and value in, out and
    /// closing, and the voucher posting behind it (PostingRef).
    /// </summary>
    [Serializable]
    public class VoucherRow
    {
        /// <summary>Whether the row is a voucher or a voucher's sub-entry (rather than a heading or total).</summary>
        public bool isVchOrSub { get; set; }
        public bool IsGoodsIn { get; set; }
        public bool IsGoodsOut { get; set; }
        public InOutClosing Qty { get; } = new InOutClosing();
        public InOutClosing Rate { get; } = new InOutClosing();
        public InOutClosing Value { get; } = new InOutClosing();
        /// <summary>The voucher posting the row shows (an Inventory.VoucherData).</summary>
        public object PostingRef { get; set; }
    }
}
