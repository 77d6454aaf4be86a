/*
 * Declares the balance sheet data: the Left and Right columns, the Gross and Nett figures,
 * NettFlow, and the working capital rows.
 */
namespace BELMEVEL.Reports.Collection.BalanceSheet
{
	public interface IData
	{
		decimal Gross { get; set; }
		Column Left { get; set; }
		decimal Nett { get; set; }
		ColGroupCollection NettFlow { get; set; }
		Column Right { get; set; }
		new string ToString();
		WorkingCapitalRowCollection WorkingCapitalRows { get; set; }
	}
}
