using System;

namespace BELMEVEL.Reports.Collection.StockVouchers
{
    /// <summary>
    /// How the stock item's quantities are shown: its unit and the decimal places of a count.
    /// </summary>
    [Serializable]
    public class StockUnit
    {
        public string UnitOfQty { get; set; }
        public int CountDecimalPlaces { get; set; }
    }
}
