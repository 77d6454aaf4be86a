/*
 * Lists MonthlySummary IColGroup items; IMonthlyRow.Cols is typed as the concrete
 * ColGroupCollection class rather than this interface.
 */
using System.Collections;		
using System.Collections.Generic;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.MonthlySummary
{
	#region Interface
    public interface IColGroupCollection :
        IMyCollection<IColGroup>,
        IList<IColGroup>,
        ICollection<IColGroup>,
        IEnumerable<IColGroup>,
        IEnumerable,
        ITypedList

    {
        string ToString();
    }
	#endregion
}
