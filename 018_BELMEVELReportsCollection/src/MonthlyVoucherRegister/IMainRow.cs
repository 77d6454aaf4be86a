/*
 * Holds a VoucherName and the IMonthlyFundFlowRowCollection declared in this namespace.
 */
namespace BELMEVEL.Reports.Collection.MonthlyVoucherRegister
{
	#region Interface

    public interface IMainRow
    {
        IMonthlyFundFlowRowCollection MonthlyFundFlowRows { get; set; }
        string ToString();
        string VoucherName { get; set; }

    }
	#endregion
}
