/*
 * One row made of a FromDate and ToDate range, an integer TotalDays count, and decimal Balance,
 * Rate and Interest.
 */
using System;

namespace BELMEVEL.Reports.Collection.LedgerInterest
{
	#region Interface
    public interface IRow
    {
        decimal Balance { get; set; }
        DateTime FromDate { get; set; }
        decimal Interest { get; set; }
        decimal Rate { get; set; }
        DateTime ToDate { get; set; }
        string ToString();
        int TotalDays { get; set; }

    }
	#endregion
}
