/*
 * Declares the depreciation data: its Rows and, for every amount of IRow except Rate, a matching
 * total, such as TotalOpeningBalance beside OpeningBalance and TotalDepreciationClosing beside
 * DepreciationClosingBalnce.
 */
namespace BELMEVEL.Reports.Collection.Depreciation
{
	public interface IData
	{
		IRowCollection Rows { get; set; }
		new string ToString();
		decimal TotalClosingBalance { get; set; }
		decimal TotalDepreciationClosing { get; set; }
		decimal TotalDepreciationOpening { get; set; }
		decimal TotalDepreciationPurchaseAmount { get; set; }
		decimal TotalDepreciationSalesAmount { get; set; }
		decimal TotalNetClosingBalance { get; set; }
		decimal TotalNetOpeningBalance { get; set; }
		decimal TotalOpeningBalance { get; set; }
		decimal TotalPurchaseAmount1 { get; set; }
		decimal TotalPurchaseAmount2 { get; set; }
		decimal TotalSalesAmount { get; set; }
	}
}
