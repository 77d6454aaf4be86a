/*
 * Holds an order's voucher rows split into goods, cleared and outstanding collections, plus the
 * order's amount and rate. The empty constructor creates none of the collections, so each stays
 * null until a caller assigns it.
 */
using System;

namespace BELMEVEL.Reports.Collection.OrderDetails
{
    [Serializable]
    public class VoucherData : IVoucherData
    {
        VoucherRowCollection mOutstanding;
        VoucherRowCollection mCleared;
        VoucherRowCollection mGoods;

        public VoucherData()
        {
        }

        /// <summary>The order's amount and rate (shown in the report's currency).</summary>
        public decimal OrderAmount { get; set; }
        public decimal OrderRate { get; set; }
        public VoucherRowCollection Goods { get; set; }
        public VoucherRowCollection Cleared { get; set; }
        public VoucherRowCollection Outstanding { get; set; }
        public override string ToString()
        {
            return base.ToString();
        }
    }
}
