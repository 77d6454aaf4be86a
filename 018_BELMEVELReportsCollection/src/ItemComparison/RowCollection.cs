/*
 * Holds IRow items; ToString joins each item's own string in enumeration order, and an empty
 * collection gives an empty string.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.ItemComparison
{
    [Serializable]
    public class RowCollection: MyCollection<IRow>, IRowCollection
    {
        #region ToString
        public override string ToString()
        {
            StringBuilder s = new StringBuilder(500);

            foreach (IRow item in this)
                s.Append(item.ToString());
            return s.ToString();
        }
        #endregion
    }
}
