/*
 * Gathers summary figures for one main row: average, high and low decimals for closing, inward and
 * outward quantity and value, a ClosingTotal, and nested rows. Col holds a single MainRowColGroup
 * and Cols holds many. MonthlyRows is the concrete MonthlyRowCollection. All three are class
 * types, so only those classes or their subclasses can be assigned.
 */
using System;

namespace BELMEVEL.Reports.Collection.ItemMonthlySummary
{
	#region Interface
    public interface IMainRow
    {
        decimal AvgClQuan { get; set; }
        decimal AvgClValue { get; set; }
        decimal AvgInQuan { get; set; }
        decimal AvgInValue { get; set; }
        decimal AvgOutQuan { get; set; }
        decimal AvgOutValue { get; set; }
        decimal ClosingTotal { get; set; }
        MainRowColGroup Col { get; set; }
        MainRowColGroupCollection Cols { get; set; }
        /// <summary>
        /// The six DateTime properties sit beside the high and low figures; DateTime is a struct,
        /// so none of them can be null and an unset date still holds some DateTime value.
        /// </summary>
        DateTime dtHighClosing { get; set; }
        DateTime dtHighInward { get; set; }
        DateTime dtHighOutward { get; set; }
        DateTime dtLowClosing { get; set; }
        DateTime dtLowInward { get; set; }
        DateTime dtLowOutward { get; set; }
        decimal HighClQuan { get; set; }
        decimal HighClValue { get; set; }
        decimal HighInQuan { get; set; }
        decimal HighInValue { get; set; }
        decimal HighOutQuan { get; set; }
        decimal HighOutValue { get; set; }
        decimal LowClQuan { get; set; }
        decimal LowClValue { get; set; }
        decimal LowInQuan { get; set; }
        decimal LowInValue { get; set; }
        decimal LowOutQuan { get; set; }
        decimal LowOutValue { get; set; }
        MonthlyRowCollection MonthlyRows { get; set; }
        string ToString();
    }
	#endregion
}
