/*
 * Lists IColGroup items with indexing and ITypedList; IRow.Cols, however, is typed as the concrete
 * ColGroupCollection class rather than this interface.
 */
using System.Collections;		
using System.Collections.Generic;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.ItemComparison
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
