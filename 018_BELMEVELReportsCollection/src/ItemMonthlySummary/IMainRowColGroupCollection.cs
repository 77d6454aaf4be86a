/*
 * Lists IMainRowColGroup items with IList indexing and ITypedList; IMainRow.Cols uses the concrete
 * MainRowColGroupCollection class instead of this interface.
 */
using System.Collections;		
using System.Collections.Generic;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.ItemMonthlySummary
{
	#region Interface
    public interface IMainRowColGroupCollection :
        IMyCollection<IMainRowColGroup>,
        IList<IMainRowColGroup>,
        ICollection<IMainRowColGroup>,
        IEnumerable<IMainRowColGroup>,
        IEnumerable,
        ITypedList
    {

        string ToString();
    }
	#endregion
}
