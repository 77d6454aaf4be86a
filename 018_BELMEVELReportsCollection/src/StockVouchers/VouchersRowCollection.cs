/*
 * A serializable collection of IVouchersRow items for stock vouchers, adding nothing beyond its
 * MyCollection base.
 */
using System;

namespace BELMEVEL.Reports.Collection.StockVouchers
{
    [Serializable]
    public class VouchersRowCollection : MyCollection<IVouchersRow>, IVouchersRowCollection
    {
        public override string ToString()
        {
            return base.ToString();
        }
    }
}
