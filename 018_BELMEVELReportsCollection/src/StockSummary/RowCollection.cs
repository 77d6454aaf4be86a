/*
 * A serializable collection of IRow items for the stock summary, adding nothing beyond its
 * MyCollection base.
 */
using System;

namespace BELMEVEL.Reports.Collection.StockSummary
{
    [Serializable]
    public class RowCollection : MyCollection<IRow>, IRowCollection
    {
        public override string ToString()
        {
            return base.ToString();
        }
    }
}
