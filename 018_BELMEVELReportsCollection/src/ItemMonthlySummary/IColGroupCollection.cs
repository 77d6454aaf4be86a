/*
 * Lists IColGroup items with IList indexing and ITypedList; IMonthlyRow.Cols uses the concrete
 * ColGroupCollection class instead of this interface.
 */
using System.Collections;		
using System.Collections.Generic;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.ItemMonthlySummary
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
