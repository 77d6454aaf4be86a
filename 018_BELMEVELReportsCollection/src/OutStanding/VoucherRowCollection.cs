/*
 * A collection of outstanding-report voucher rows with no data of its own; its text form is each
 * row's ToString, one per line.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.OutStanding
{
   [Serializable]
    public class VoucherRowCollection
        : MyCollection<IVoucherRow>, IVoucherRowCollection
    {
       
       
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();
            this.ForEach(delegate(IVoucherRow item)
            { s.AppendLine(item.ToString()); });
            return s.ToString();
        }
    }
}
