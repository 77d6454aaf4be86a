using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.FBT
{
    /// <summary>
    /// Detail lines of the fringe benefit tax voucher, one per ledger.
    /// </summary>
    [Serializable()]
    public class VoucherRowCollection : MyCollection<IVoucherRow>, IVoucherRowCollection
    {
        /// <summary>
        /// One row's text per line, each ending in "\n"; no rows give an empty string.
        /// </summary>
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();
            this.ForEach(delegate(IVoucherRow item)
            {
                s.Append(item.ToString());
                s.Append("\n");
            });
            return s.ToString();
        }
    }
}
