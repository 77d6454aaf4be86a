/*
 * Collects monthly summary column groups, with a helper that builds and adds a group in one call
 * and a text listing of all groups.
 */
#region Using Directives
using System;
using System.Collections.Generic;
using System.Text;
#endregion

namespace BELMEVEL.Reports.Collection.MonthlySummary
{
    [Serializable]
    public class ColGroupCollection : MyCollection<IColGroup>, IColGroupCollection
    {
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();
            // Items render as ColumnID[text] joined by commas, for example A[5],B[7], and an empty
            // collection gives an empty string.
            this.ForEach(item => s.Append(item.ColumnID + "[" + item.ToString() + "],"));
            if (s.Length > 0) s.Remove(s.Length - 1, 1);
            return s.ToString();
        }
    
        /// <summary>Adds a column group holding a total (its closing figure) and returns it.</summary>
        public ColGroup Add(string columnID, decimal total, bool showPercent)
        {
            ColGroup col = new ColGroup { ColumnID = columnID, Closing = total, ShowPercent = showPercent };
            Add(col);
            return col;
        }
    }
}
