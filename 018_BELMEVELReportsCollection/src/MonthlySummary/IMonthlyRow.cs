/*
 * Holds Particulars text, a RangeMin and RangeMax DateTime pair, and a ColGroupCollection of
 * column values.
 */
using System;

namespace BELMEVEL.Reports.Collection.MonthlySummary
{
	#region Interface
    public interface IMonthlyRow
    {
        ColGroupCollection Cols { get; set; }
        string Particulars { get; set; }
        DateTime RangeMax { get; set; }
        DateTime RangeMin { get; set; }
        string ToString();
    }
	#endregion
}
