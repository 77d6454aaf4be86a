/*
 * Holds depreciation rows as a serializable typed collection and renders them as text, one row's
 * ToString per line.
 */
using System;
using System.Text;
using System.Xml.Xsl;
using System.Xml.Schema;
using System.Xml.Serialization;
using System.Runtime.Remoting;

namespace BELMEVEL.Reports.Collection.Depreciation
{
    [Serializable]
    public class RowCollection : MyCollection<IRow>, IRowCollection
    {
        #region OverRides
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();
            // A newline follows every row, so non-empty output ends with one.
            this.ForEach((item) =>
            {
                s.Append(item.ToString());
                s.Append(Environment.NewLine);
            });
            return s.ToString();
        }
        #endregion
    }




}
