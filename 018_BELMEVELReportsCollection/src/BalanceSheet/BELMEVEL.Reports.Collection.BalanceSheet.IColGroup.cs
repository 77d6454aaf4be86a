/*
 * Declares one column group's balance sheet figures, keyed by ID and ColumnID: Amount, Percentage,
 * OpBal, ClBal and WcInc.
 */
namespace BELMEVEL.Reports.Collection.BalanceSheet
{
	public interface IColGroup
	{
		decimal Amount { get; set; }
		decimal ClBal { get; set; }
		string ColumnID { get; set; }
		string ID { get; set; }
		decimal OpBal { get; set; }
		decimal Percentage { get; set; }
		new string ToString();
		decimal WcInc { get; set; }
	}
}
