/*
 * A serializable MyCollection of this namespace's Row items; its ToString drops the builder's
 * final character when the builder holds text, and otherwise falls back to the base text.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.ExciseMfg.DutyRecivableReport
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
