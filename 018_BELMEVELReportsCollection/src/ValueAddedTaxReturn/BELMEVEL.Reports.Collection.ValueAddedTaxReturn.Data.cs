/*
 * A serializable list of IRow that also implements IRowCollection; ToString writes each row's
 * Particulars followed by a newline and gives an empty string when there are no rows.
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.ValueAddedTaxReturn
{
    #region Class RowCollection : MyCollection<IRow>
    [Serializable()]
    public class RowCollection : MyCollection<IRow>, IRowCollection
    {
        #region Base Members
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();
            this.ForEach(delegate(IRow item) { s.AppendLine(item.Particulars); });
            return (s.ToString());
        }
        #endregion
    }
    #endregion
}
