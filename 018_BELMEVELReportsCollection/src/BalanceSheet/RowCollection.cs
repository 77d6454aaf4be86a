using System;
using System.Text;
using System.Xml.Serialization;
using BELMEVEL.Reports.Collection.VoucherExtact;

namespace BELMEVEL.Reports.Collection.BalanceSheet
{
    /// <summary>
    /// Balance sheet rows held as IRow, so nested groups and leaf lines can share one list.
    /// </summary>
    [Serializable]
    public class RowCollection : MyCollection<IRow>, IRowCollection
    {
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();

            // The builder remains empty, so base.ToString() is always returned here.
            this.ForEach(item =>
            {
            });
            int l = s.ToString().Length;
            if (l > 0)
            {
                // Drops the final character, meant for a trailing separator.
                return s.ToString().Substring(0, l - 1);
            }
            return base.ToString();
        }
    }
}
