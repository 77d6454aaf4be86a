/*
 * Declares one stock-summary row, with the six Column figures, extra column groups in Cols and
 * child rows in Rows, so rows form a tree; GodownID and BatchName place it.
 */
namespace BELMEVEL.Reports.Collection.StockSummary {
    using System;

    /// <summary>
    /// IComparable lets sibling rows be ordered by a default sort.
    /// </summary>
    public interface IRow : IComparable {
        int GodownID { get; set; }
        string BatchName { get; set; }
        Column Closing { get; set; }
        ColGroupCollection Cols { get; set; }
        Column Consumption { get; set; }
        int DecimalPlaces { get; set; }
        int ID { get; set; }
        string Identifier { get; set; }
        Column Inward { get; set; }
        string Name { get; set; }
        Column Opening { get; set; }
        Column OtherTransfers { get; set; }
        Column Outward { get; set; }
        RowCollection Rows { get; set; }
        string Symbol { get; set; }
        string ToString();
    }
}
