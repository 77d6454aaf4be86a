/*
 * Declares one cost break-up row, with its figures per column group in Cols and its child Rows.
 */
namespace BELMEVEL.Reports.Collection.CostBreakUpOfLedger
{
	public interface IRow
	{
		IColGroupCollection Cols { get; set; }
		int ID { get; set; }
		string Identifier { get; set; }
		string Particulars { get; set; }
		IRowCollection Rows { get; set; }
		new string ToString();
	}
}
