/*
 * Repeats the average, high and low figures of IMainRow under longer names, keyed by a string
 * ColumnID. Unlike IMainRow, its MonthlyRows property is typed as the IMonthlyRowCollection
 * interface, so any implementation of that interface can be assigned. The six DateTime properties
 * sit beside the high and low figures and, being structs, cannot be null.
 */
using System;

namespace BELMEVEL.Reports.Collection.ItemMonthlySummary
{
	#region Interface
    public interface IMainRowColGroup
    {
        decimal AvgClosingQuantity { get; set; }
        decimal AvgClosingValue { get; set; }
        decimal AvgInQuantity { get; set; }
        decimal AvgInValue { get; set; }
        decimal AvgOutQuantity { get; set; }
        decimal AvgOutValue { get; set; }
        decimal ClosingTotal { get; set; }
        string ColumnID { get; set; }
        DateTime dtHighClosing { get; set; }
        DateTime dtHighInward { get; set; }
        DateTime dtHighOutward { get; set; }
        DateTime dtLowClosing { get; set; }
        DateTime dtLowInward { get; set; }
        DateTime dtLowOutward { get; set; }
        decimal HighClosingQuantity { get; set; }
        decimal HighClosingValue { get; set; }
        decimal HighInQuantity { get; set; }
        decimal HighInValue { get; set; }
        decimal HighOutQuantity { get; set; }
        decimal HighOutValue { get; set; }
        decimal LowClosingQuantity { get; set; }
        decimal LowClosingValue { get; set; }
        decimal LowInQuantity { get; set; }
        decimal LowInValue { get; set; }
        decimal LowOutQuantity { get; set; }
        decimal LowOutValue { get; set; }
        IMonthlyRowCollection MonthlyRows { get; set; }
        string ToString();
    }
	#endregion
}
