/*
 * Appends each row's text as ForEach visits it, with no separator; a null row adds nothing to the
 * output.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.VATClassificationVouchers
{
    [Serializable]
    public class RowCollection : MyCollection<IRow>, IRowCollection
    {
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();
            ForEach(delegate(IRow item) { s.Append(item); });
            return s.ToString();
        }
    }
}
