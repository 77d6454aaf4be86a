/*
 * Declares the list of depreciation voucher detail rows and redeclares ToString as an interface
 * member.
 */
namespace BELMEVEL.Reports.Collection.Depreciation
{
    public interface IVoucherDetailRowCollection : IMyCollection<IVoucherDetailRow>
	{
        new string ToString();
	}
}
