/*
 * Groups one stock item's movement into four row collections (suppliers, buyers, production and
 * consumption) with the item's ID, name, unit symbol and a decimal-place count. It only holds
 * references, so each collection stays null until a caller assigns it.
 */
using System;

namespace BELMEVEL.Reports.Collection.ItemMovementAnalysis
{
    [Serializable]
    public class Data : IData
    {
        IRowCollection mSuppliers;
        IRowCollection mBuyers;
        IRowCollection mProduction;
        IRowCollection mConsumption;
        int mStockItemID;
        string mStockItemName;
        string mSymbol;
        int mDecimalPlaces;
        public IRowCollection Consumption { get; set; }
        public IRowCollection Production { get; set; }
        public IRowCollection Buyers { get; set; }
        public IRowCollection Suppliers { get; set; }
        public int StockItemID { get; set; }
        public string StockItemName { get; set; }
        public string Symbol { get; set; }
        public int DecimalPlaces { get; set; }
        public override string ToString()
        {
            return base.ToString();
        }
    }
}
