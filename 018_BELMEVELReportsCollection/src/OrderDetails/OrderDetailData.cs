using System;

namespace BELMEVEL.Reports.Collection.OrderDetails
{
    /// <summary>
    /// Text layout of the order details voucher rows.
    /// </summary>
    internal static class OrderDetailData
    {
        /// <summary>
        /// The order, its date, party and item with ordered and balance quantities on one line.
        /// </summary>
        public static string RowToString(VoucherRow row)
        {
            return String.Format("OrderNo:{0},VoucherDate:{1},PartyName:{2},StockItemName:{3},OrderQty:{4},BalancedQty:{5},Rate:{6},Amount:{7}",
                row.OrderNo, row.VoucherDate.ToShortDateString(), row.PartyName, row.StockItemName,
                row.OrderQty, row.BalancedQty, row.Rate, row.Amount);
        }
    }
}
