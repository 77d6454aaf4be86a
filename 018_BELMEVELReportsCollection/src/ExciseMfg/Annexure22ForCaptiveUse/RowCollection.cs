/*
 * A serializable MyCollection of this namespace's Row items; its ToString returns the whole
 * builder text when there is any, and otherwise falls back to the base text.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.ExciseMfg.Annexure22ForCaptiveUse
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
            {
                return s.ToString().Substring(0, l);
            }
            return base.ToString();
        }
    }
}
