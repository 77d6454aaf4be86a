/*
 * Carries the same members as IMainRow, keyed by a string ColumnID, but has no Col or Cols, and
 * its MonthlyRows is the IMonthlyRowCollection interface rather than a class. As in IMainRow, the
 * two closing date fields are strings, while the debit and credit dates are DateTime.
 */
using System;

namespace BELMEVEL.Reports.Collection.MonthlySummary
{
	#region Interface
    public interface IMainRowColGroup
    {
        decimal AmountCrTotal { get; set; }
        decimal AmountDrTotal { get; set; }
        decimal AverageClosing { get; set; }
        decimal AverageCredit { get; set; }
        decimal AverageDebit { get; set; }
        decimal ClosingTotal { get; set; }
        string ColumnID { get; set; }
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
        IMonthlyRowCollection MonthlyRows { get; set; }
        decimal NetTotal { get; set; }
        decimal OpeningAmount { get; set; }
        string ToString();
    }
	#endregion
}
