/*
 * Lists IMonthlyRow items; IMainRowColGroup.MonthlyRows uses this interface, while
 * IMainRow.MonthlyRows uses the concrete MonthlyRowCollection class.
 */
using System.Collections;		
using System.Collections.Generic;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.ItemMonthlySummary
{
	#region Interface
    public interface IMonthlyRowCollection :
        IMyCollection<IMonthlyRow>,
        IList<IMonthlyRow>,
        ICollection<IMonthlyRow>,
        IEnumerable<IMonthlyRow>,
        IEnumerable,
        ITypedList

    {
        string ToString();
    }
	#endregion
}
