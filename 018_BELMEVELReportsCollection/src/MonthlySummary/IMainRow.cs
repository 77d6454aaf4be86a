/*
 * Gathers totals, averages, and high and low debit, credit and closing figures for one main row,
 * with Col, Cols and MonthlyRows typed as concrete classes. The dates beside the highs and lows
 * differ in type: dthCredit, dthDetbit, dtlCredit and dtlDetbit are DateTime, while dthClosing and
 * dtlClosing are strings, so the closing dates are stored as text.
 */
using System;

namespace BELMEVEL.Reports.Collection.MonthlySummary
{
	#region Interface
    public interface IMainRow
    {
        decimal AmountCrTotal { get; set; }
        decimal AmountDrTotal { get; set; }
        decimal AverageClosing { get; set; }
        decimal AverageCredit { get; set; }
        decimal AverageDebit { get; set; }
        decimal ClosingTotal { get; set; }
        MainRowColGroup Col { get; set; }
        MainRowColGroupCollection Cols { get; set; }
        string dthClosing { get; set; }
        DateTime dthCredit { get; set; }
        DateTime dthDetbit { get; set; }
        string dtlClosing { get; set; }
        DateTime dtlCredit { get; set; }
        DateTime dtlDetbit { get; set; }
        decimal HighClosing { get; set; }
        decimal HighDebit { get; set; }
        decimal HightCredit { get; set; }
        decimal LowClosing { get; set; }
        decimal LowCredit { get; set; }
        decimal LowDebit { get; set; }
        MonthlyRowCollection MonthlyRows { get; set; }
        decimal NetTotal { get; set; }
        decimal OpeningAmount { get; set; }
        string ToString();
    }
	#endregion
}
