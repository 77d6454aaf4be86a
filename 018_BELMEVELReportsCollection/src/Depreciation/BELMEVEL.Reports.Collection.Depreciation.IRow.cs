/*
 * Declares one ledger's line of the depreciation data, keyed by LedgerID: opening, purchase
 * (PurchaseAmount1 and PurchaseAmount2), sales and closing amounts, their depreciation
 * counterparts, the net opening and closing balances, and the Rate.
 */
namespace BELMEVEL.Reports.Collection.Depreciation
{
	public interface IRow
	{
        decimal ClosingBalance { get; set; }
		decimal DepreciationClosingBalnce { get; set; }
		decimal DepreciationOpeningBalance { get; set; }
		decimal DepreciationPurchaseAmount { get; set; }
		decimal DepreciationSalesAmount { get; set; }
		int LedgerID { get; set; }
		string LedgerName { get; set; }
		decimal NetClosingBalance { get; set; }
		decimal NetOpeningBalance { get; set; }
		decimal OpeningBalance { get; set; }
		decimal PurchaseAmount1 { get; set; }
		decimal PurchaseAmount2 { get; set; }
		decimal Rate { get; set; }
		decimal SalesAmount { get; set; }
		new string ToString();
	}
}
