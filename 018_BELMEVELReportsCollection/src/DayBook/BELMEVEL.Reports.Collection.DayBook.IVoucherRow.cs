using System;
using DRADEREL;

namespace BELMEVEL.Reports.Collection.DayBook
{
	/// <summary>
	/// One voucher line; both Dr and Cr amounts are kept, with forex amounts alongside.
	/// </summary>
	public interface IVoucherRow
	{
        decimal LineBalance { get; set; }
        string Abbr { get; set; }
        AccountingAllocations AccountingDetails { get; set; }
		decimal AmountCr { get; set; }
		decimal AmountDr { get; set; }
		decimal ForexAmountCr { get; set; }
		decimal ForexAmountDr { get; set; }
		/// <summary>
		/// BankDate and FormDate are held as strings, not dates.
		/// </summary>
		string BankDate { get; set; }
		string Symbol { get; set; }
		bool Cancelled { get; set; }
		string FormDate { get; set; }
		string FormNo { get; set; }
		bool FormStatus { get; set; }
		string Narration { get; set; }
		bool Optional { get; set; }
		string Particulars { get; set; }
		/// <summary>
		/// SortPosition is a string, so ordering on it compares text.
		/// </summary>
		string SortPosition { get; set; }
		new string ToString();
		decimal VoucherAmount { get; set; }
		DateTime VoucherDate { get; set; }
		int VoucherID { get; set; }
		string VoucherNo { get; set; }
		string VoucherType { get; set; }
		/// <summary>
		/// EnteredBy, EnteredOn, AlteredBy and AlteredOn record who entered and changed the
		/// voucher, and when.
		/// </summary>
		string EnteredBy { get; set; }
		DateTime EnteredOn { get; set; }
		string AlteredBy { get; set; }
		DateTime AlteredOn { get; set; }
        decimal ReceivedAmount { get; set; }
        decimal CommissionRate { get; set; }
        decimal CommissionAmount { get; set; }
        string CurrencySymbol { get; set; }
        /// <summary>The voucher amount and the ledger it is posted to (the names the reconciliation reports use).</summary>
        decimal Amount { get; set; }
        string LedgerName { get; set; }
        /// <summary>"Dr" or "Cr": which side the line is on.</summary>
        string DRCR { get; set; }
        /// <summary>The parts of the voucher's form number: text and number pairs.</summary>
        string StringVch1 { get; set; }
        string StringVch2 { get; set; }
        string StringVch3 { get; set; }
        string NumericVch1 { get; set; }
        string NumericVch2 { get; set; }
        string NumericVch3 { get; set; }
	}
}
