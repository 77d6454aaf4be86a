/*
 * Joins the ToString text of every Row, in collection order, into one string with no separator; an
 * empty collection gives an empty string.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.ExciseMfg.RG23A_PartII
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
