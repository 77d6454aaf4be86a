/*
 * Declares one ledger's section of the day book: its opening balance, its Dr and Cr totals, and
 * its vouchers.
 */
namespace BELMEVEL.Reports.Collection.DayBook
{
    public interface ILedgerRow
	{
		string LedgerName { get; set; }
		decimal OpeningBalance { get; set; }
		new string ToString();
		decimal TotalAmountCr { get; set; }
		decimal TotalAmountDr { get; set; }
		VoucherRowCollection Vouchers { get; set; }
	}
}
