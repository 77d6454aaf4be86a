/*
 * Lists this namespace's IMonthlyFundFlowRow items; they are separate from the MonthlyFundFlow
 * types, which share the names but not the members.
 */
using System.Collections;		
using System.Collections.Generic;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.MonthlyVoucherRegister
{
	#region Interface
    public interface IMonthlyFundFlowRowCollection :
        IMyCollection<IMonthlyFundFlowRow>,
        IList<IMonthlyFundFlowRow>,
        ICollection<IMonthlyFundFlowRow>,
        IEnumerable<IMonthlyFundFlowRow>,
        IEnumerable,
        ITypedList

    {
        string ToString();
    }
	#endregion
}
