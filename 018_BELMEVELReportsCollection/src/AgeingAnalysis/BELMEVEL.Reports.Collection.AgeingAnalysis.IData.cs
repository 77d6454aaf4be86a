/*
 * Declares the ageing analysis data, which holds its DateRanges and its top-level Rows.
 */
namespace BELMEVEL.Reports.Collection.AgeingAnalysis
{
	public interface IData
	{
		IDateRangeCollection DateRanges { get; set; }
		IRowCollection Rows { get; set; }
		new string ToString();
	}
}
