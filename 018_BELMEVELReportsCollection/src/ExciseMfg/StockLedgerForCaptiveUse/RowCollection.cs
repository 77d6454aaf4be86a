/*
 * Concatenates each Row's ToString, in order and with no separator. Because Row has no override,
 * every row adds its full type name, and an empty collection yields an empty string.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.ExciseMfg.StockLedgerForCaptiveUse
{
    [Serializable]
    public class RowCollection:MyCollection<Row>
    {
        public override string ToString()
        {
            StringBuilder s = new StringBuilder(1024);
            this.ForEach( item =>
                s.Append(item.ToString()));
            return s.ToString();
        }
    }
}
