/*
 * Collects serial number voucher rows and lists them as text, each as SerialNumber(BarCode)
 * separated by commas, for example S1(B1),S2(B2).
 */
#region Using Directives
using System;
using System.Collections.Generic;
using System.Text;
#endregion

namespace BELMEVEL.Reports.Collection.SerialNumberDetails
{
    [Serializable]
    public class VoucherRowCollection : MyCollection<IVoucherRow>, IVoucherRowCollection
    {
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();
            this.ForEach(item => s.Append(item.SerialNumber+"("+item.BarCode+"),"));
            // Drops the final comma, and an empty collection gives an empty string.
            if (s.Length > 0) s.Remove(s.Length - 1, 1);
                return s.ToString();

        }
    }
}
