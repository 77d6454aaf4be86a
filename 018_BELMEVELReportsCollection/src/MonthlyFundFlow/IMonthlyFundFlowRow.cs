/*
 * One row with Particulars, a RangeMin and RangeMax DateTime pair, and decimal Opening, Closing
 * and FundsFlow values.
 */
using System;

namespace BELMEVEL.Reports.Collection.MonthlyFundFlow
{
	#region Interface
    public interface IMonthlyFundFlowRow
    {
        decimal Closing { get; set; }
        decimal FundsFlow { get; set; }
        decimal Opening { get; set; }
        string Particulars { get; set; }
        DateTime RangeMax { get; set; }
        DateTime RangeMin { get; set; }
        string ToString();
    }
	#endregion
}
