/*
 * Declares one column group's cost break-up figures, keyed by ColumnID: Opening, Transaction and
 * Closing amounts, each split into Dr and Cr with a matching Percent field, plus Inward and
 * Outward amounts for those same three stages.
 */
namespace BELMEVEL.Reports.Collection.CostBreakUpOfLedger
{
	public interface IColGroup
	{
		decimal ClosingCr { get; set; }
		decimal ClosingCrPercent { get; set; }
		decimal ClosingDr { get; set; }
		decimal ClosingDrPercent { get; set; }
		string ColumnID { get; set; }
		decimal OpeningCr { get; set; }
		decimal OpeningCrPercent { get; set; }
		decimal OpeningDr { get; set; }
		decimal OpeningDrPercent { get; set; }
		new string ToString();
		decimal TransactionCr { get; set; }
		decimal TransactionCrPercent { get; set; }
		decimal TransactionDr { get; set; }
		decimal TransactionDrPercent { get; set; }
        decimal OpeningInward { get; set; }
        decimal OpeningOutward { get; set; }
        decimal TransactionInward { get; set; }
        decimal TransactionOutward { get; set; }
        decimal ClosingInward { get; set; }
        decimal ClosingOutward { get; set; }
	}
}
