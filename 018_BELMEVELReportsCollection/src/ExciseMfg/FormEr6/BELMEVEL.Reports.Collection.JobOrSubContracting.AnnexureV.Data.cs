/*
 * A serializable row list whose ToString writes each row's Description followed by a newline; for
 * example, rows A and B give "A", newline, "B", newline, and an empty list gives "".
 */
using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.ExciseMfg.FormEr6
{
    #region Class RowCollection : MyCollection<Row>
    [Serializable()]
    public class RowCollection : MyCollection<Row>
    {
        #region Base Members
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();
            this.ForEach(delegate(Row item) { s.AppendLine(item.Description); });
            return(s.ToString());
        }
        #endregion
    }
    #endregion
}
