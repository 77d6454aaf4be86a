using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.CostBreakUpOfLedger
{
    /// <summary>
    /// Text layout of the cost break-up rows.
    /// </summary>
    internal static class CostBreakUpData
    {
        /// <summary>
        /// The row's particulars followed by each column group's figures, as
        /// "Particulars:Rent[C1,100,0,50,0]".
        /// </summary>
        public static string RowToString(IRow row)
        {
            StringBuilder s = new StringBuilder("Particulars:" + row.Particulars);
            if (row.Cols != null)
                foreach (IColGroup col in row.Cols)
                    s.Append("[" + col.ToString() + "]");
            return s.ToString();
        }
    }
}
