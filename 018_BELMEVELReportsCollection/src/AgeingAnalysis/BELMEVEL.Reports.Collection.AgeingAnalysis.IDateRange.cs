/*
 * Declares one date span of the ageing analysis by its StartDate and EndDate.
 */
using System;

namespace BELMEVEL.Reports.Collection.AgeingAnalysis
{
	public interface IDateRange
	{
		DateTime EndDate { get; set; }
		DateTime StartDate { get; set; }
	}
}
