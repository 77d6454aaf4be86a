/*
 * Holds the Row items that Data.ItemRows points to, as a serializable MyCollection; ToString trims
 * the builder's final character or falls back to the base text.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.ExciseMfg.TR6Challan
{
    [Serializable]
    public class RowCollection : MyCollection<Row>
    {
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();

            this.ForEach(item =>
            {
            });
            int l = s.ToString().Length;
            if (l > 0)
                return s.ToString().Substring(0, l - 1);
            return base.ToString();
        }
    }
}
