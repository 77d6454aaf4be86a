/*
 * Declares the voucher detail rows of a depreciation working together with their
 * TotalDepreciation.
 */
namespace BELMEVEL.Reports.Collection.Depreciation
{
	public interface IVoucherData
	{
		new string ToString();
		decimal TotalDepreciation { get; set; }
		IVoucherDetailRowCollection VoucherRows { get; set; }
	}
}
