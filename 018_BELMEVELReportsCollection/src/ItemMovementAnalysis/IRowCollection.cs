/*
 * Lists IRow items with indexing and ITypedList; it is the type of all four lists in IData:
 * Buyers, Consumption, Production and Suppliers.
 */
using System.Collections;		
using System.Collections.Generic;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.ItemMovementAnalysis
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
