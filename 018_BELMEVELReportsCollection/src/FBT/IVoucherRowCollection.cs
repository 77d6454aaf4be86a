/*
 * Declares only ToString, and every object already has one.
 */
namespace BELMEVEL.Reports.Collection.FBT
{
	#region Interface
    public interface IVoucherRowCollection
    {
        string ToString();
    }
	#endregion
}
