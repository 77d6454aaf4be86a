/*
 * Declares the day book result: its VoucherRows, its per-ledger Ledgers, and the opening, current,
 * closing, commission and Dr/Cr total figures, with both lists typed as concrete collections.
 */
namespace BELMEVEL.Reports.Collection.DayBook
{
	public interface IVoucherData
	{
		string Symbol { get; set; }
		decimal CommissionTotal { get; set; }
		decimal AmountCrTotal { get; set; }
		decimal AmountDrTotal { get; set; }
		decimal Closing { get; set; }
		decimal Current { get; set; }
		decimal LedgerOpening { get; set; }
        LedgerRowCollection Ledgers { get; set; }
		decimal Opening { get; set; }
		new string ToString();
		VoucherRowCollection VoucherRows { get; set; }
	}
}
