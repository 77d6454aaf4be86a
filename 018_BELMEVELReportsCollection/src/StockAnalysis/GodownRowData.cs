using System;

namespace BELMEVEL.Reports.Collection.StockAnalysis
{
    /// <summary>
    /// Text layout of the stock analysis godown rows.
    /// </summary>
    internal static class GodownRowData
    {
        /// <summary>
        /// Godown and batch, then inward and outward quantity, rate and value, each followed by a
        /// space, as the stock item row prints its own before appending its godown rows.
        /// </summary>
        public static string RowToString(GodownRow row)
        {
            return String.Format("{0} - {1} {2} {3} {4} {5} {6} {7} ",
                row.Godown, row.Batch, row.InQty, row.InRate, row.InValue,
                row.OutQty, row.OutRate, row.OutValue);
        }
    }
}
