/*
 * Lists MonthlyFundFlow IMonthlyFundFlowRow items; MonthlyVoucherRegister declares its own type
 * with the same name, and the namespace decides which one a piece of code refers to.
 */
using System.Collections;		
using System.Collections.Generic;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.MonthlyFundFlow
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
