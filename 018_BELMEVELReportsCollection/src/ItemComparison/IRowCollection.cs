/*
 * Lists IRow items for this namespace; IRow here means ItemComparison.IRow, not the same-named
 * types in other namespaces.
 */
using System.Collections;		
using System.Collections.Generic;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.ItemComparison
{
	#region Interface
    public interface IRowCollection :
        IMyCollection<IRow>,
        IList<IRow>,
        ICollection<IRow>,
        IEnumerable<IRow>,
        IEnumerable,
        ITypedList
    {
        string ToString();
    }
	#endregion
}
