using System;
using System.Text;
using System.Xml.Serialization;
using BELMEVEL.Reports.Collection.VoucherExtact;

namespace BELMEVEL.Reports.Collection.BalanceSheet
{
    /// <summary>
    /// Balance sheet rows held as IRow, so nested groups and leaf lines can share one list.
    /// </summary>
    [Serializable]
    public class RowCollection : MyCollection<IRow>, IRowCollection
    {
        /// <summary>The number of heading rows and of total rows the grid keeps for this collection.</summary>
        public int HeaderCount { get; set; }
        public int TotalCount
        {
            get
            {
                int n = 0;
                foreach (IRow item in this)
                {
                    n++;
                    Row row = item as Row;
                    if (row != null && row.Rows != null) n += row.Rows.TotalCount;
                }
                return n;
            }
        }

        /// <summary>Adds a row (caption, column group, side, heading attribute, expandable, id, figure) and returns it.</summary>
        public Row Add(string strDescription = "", int positionGroup = 0, bool bShowInLeftColumn = true, string attribute = null,
                       bool expandable = false, string id = "", decimal value = 0m)
        {
            Row row = new Row();
            row.strDescription = strDescription;
            row.positionGroup = positionGroup;
            row.bShowInLeftColumn = bShowInLeftColumn;
            if (attribute != null) row.Attributes["Name"] = attribute;
            row.Expandable = expandable;
            row.ID = id;
            row.Amount = value;
            row.ColByGroup(0).Value = value;
            row.Rows = new RowCollection();
            Add(row);
            return row;
        }

        /// <summary>The last row: the grand total row of a report.</summary>
        public Row LastTotal()
        {
            return Count == 0 ? null : (Row)this[Count - 1];
        }

        public override string ToString()
        {
            StringBuilder s = new StringBuilder();

            // The builder remains empty, so base.ToString() is always returned here.
            this.ForEach(item =>
            {
            });
            int l = s.ToString().Length;
            if (l > 0)
            {
                // Drops the final character, meant for a trailing separator.
                return s.ToString().Substring(0, l - 1);
            }
            return base.ToString();
        }
    }
}
