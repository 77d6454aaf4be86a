/*
 * Declares a working capital row with its amount and balance fields, its column groups in Col and
 * Cols, and child WorkingCapitalRows, so rows can nest into a tree.
 */
namespace BELMEVEL.Reports.Collection.BalanceSheet
{
	public interface IWorkingCapitalRow
	{
		decimal Amount { get; set; }
		decimal ClBal { get; set; }
		ColGroup Col { get; set; }
		ColGroupCollection Cols { get; set; }
		string ID { get; set; }
		string Name { get; set; }
		decimal OpBal { get; set; }
		decimal Percentage { get; set; }
		int PositionIndex { get; set; }
		new string ToString();
		decimal WcInc { get; set; }
		WorkingCapitalRowCollection WorkingCapitalRows { get; set; }
	}
}
