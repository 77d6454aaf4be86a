/*
 * One row with Particulars, a RangeMin and RangeMax range, and Cancelled and TotalVouchers values,
 * both typed as decimal rather than int.
 */
using System;

namespace BELMEVEL.Reports.Collection.MonthlyVoucherRegister
{
	#region Interface
    public interface IMonthlyFundFlowRow
    {
        decimal Cancelled { get; set; }
        string Particulars { get; set; }
        DateTime RangeMax { get; set; }
        DateTime RangeMin { get; set; }
        string ToString();
        decimal TotalVouchers { get; set; }

    }
	#endregion
}
