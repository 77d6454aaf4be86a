using System;

namespace BELMEVEL.Reports.Collection.StockVouchers
{
    /// <summary>
    /// The totals of a stock item's voucher rows, inward, outward, closing and consumed, as the
    /// grand total row shows them.
    /// </summary>
    [Serializable]
    public class StockTotals
    {
        public decimal InwardQuantity { get; set; }
        public decimal InwardRate { get; set; }
        public decimal InwardValue { get; set; }
        public decimal OutwardQuantity { get; set; }
        public decimal OutwardRate { get; set; }
        public decimal OutwardValue { get; set; }
        public decimal ClosingQuantity { get; set; }
        public decimal ClosingRate { get; set; }
        public decimal ClosingValue { get; set; }
        public decimal ConsumptionQty { get; set; }
    }
}
