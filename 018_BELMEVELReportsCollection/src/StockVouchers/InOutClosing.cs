using System;

namespace BELMEVEL.Reports.Collection.StockVouchers
{
    /// <summary>
    /// One figure (quantity, rate or value) of a stock voucher row: inward, outward and the closing
    /// balance after the row.
    /// </summary>
    [Serializable]
    public class InOutClosing
    {
        public decimal In { get; set; }
        public decimal Out { get; set; }
        public decimal Closing { get; set; }
    }
}
