/*
 * Declares a column with its name, Rows, Total and per-group Totals, typed as concrete
 * collections.
 */
namespace BELMEVEL.Reports.Collection.BalanceSheet
{
	public interface IColumn
	{
		string columnName { get; set; }
		RowCollection Rows { get; set; }
		new string ToString();
		decimal Total { get; set; }
		ColGroupCollection Totals { get; set; }
	}
}
