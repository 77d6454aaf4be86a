using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.StockSummary
{
    /// <summary>
    /// Text layout of the stock summary data.
    /// </summary>
    internal static class StockSummaryData
    {
        /// <summary>
        /// One line per top-level row (the stock item or group name); no rows give an empty
        /// string.
        /// </summary>
        public static string DataToString(Data data)
        {
            StringBuilder s = new StringBuilder();
            if (data.Rows != null)
                foreach (IRow row in data.Rows)
                    s.AppendLine(row.ToString());
            return s.ToString();
        }
    }
}
