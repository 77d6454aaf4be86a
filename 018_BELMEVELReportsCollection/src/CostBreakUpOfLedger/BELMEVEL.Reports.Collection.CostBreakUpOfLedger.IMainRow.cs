/*
 * Declares the top of the cost break-up: the row tree in Rows, with Dr and Cr totals for the
 * opening, transaction and closing stages.
 */
namespace BELMEVEL.Reports.Collection.CostBreakUpOfLedger
{
	public interface IMainRow
	{
		decimal ClosingCrTotal { get; set; }
		decimal ClosingDrTotal { get; set; }
		decimal OpeningCrTotal { get; set; }
		decimal OpeningDrTotal { get; set; }
		IRowCollection Rows { get; set; }
		new string ToString();
		decimal TransactionCrTotal { get; set; }
		decimal TransactionDrTotal { get; set; }
	}
}
