/*
 * Holds one row's decimal amount, rate and interest, its StartDate and EndDate values, an integer
 * Style and an integer TotalDays count.
 */
using System;

namespace BELMEVEL.Reports.Collection.Interest
{
	#region Interface
    public interface IDetailedRow
    {
        decimal Amount { get; set; }
        DateTime EndDate { get; set; }
        decimal Interest { get; set; }
        decimal InterestRate { get; set; }
        DateTime StartDate { get; set; }
        int Style { get; set; }
        int TotalDays { get; set; }

    }
	#endregion
}
