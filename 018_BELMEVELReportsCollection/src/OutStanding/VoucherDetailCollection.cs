using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.OutStanding
{
    /// <summary>
    /// The vouchers that raised or settled one bill.
    /// </summary>
    [Serializable]
    public class VoucherDetailCollection : MyCollection<IVoucherDetail>, IVoucherDetailCollection
    {
        /// <summary>
        /// One voucher per line with a trailing newline; an empty string when there are none.
        /// </summary>
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();
            this.ForEach(delegate(IVoucherDetail item)
            {
                s.Append(item.ToString());
                s.Append("\n");
            });
            return s.ToString();
        }
    }
}
