/*
 * Holds Row items; ToString joins each item's own string in enumeration order with no wrapping
 * element, so an empty collection yields an empty string.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.ExciseMfg.CenvatRule7
{
    [Serializable]
    public class RowCollection: MyCollection<Row>
    {
        #region ToString
        public override string ToString()
        {
            StringBuilder s = new StringBuilder(500);

            foreach (Row item in this)
                s.Append(item.ToString());
            return s.ToString();
        }
        #endregion
    }
}
