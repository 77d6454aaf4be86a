/*
 * Declares one voucher line of a depreciation working: its VoucherID and date, Balance, Rate,
 * TotalDays and Depreciation figure.
 */
using System;

namespace BELMEVEL.Reports.Collection.Depreciation
{
	public interface IVoucherDetailRow
	{
		decimal Balance { get; set; }
		decimal Depreciation { get; set; }
		decimal Rate { get; set; }
		new string ToString();
		int TotalDays { get; set; }
		DateTime VoucherDate { get; set; }
		int VoucherID { get; set; }
	}
}
