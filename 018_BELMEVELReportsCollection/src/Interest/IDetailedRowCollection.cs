/*
 * Gives IDetailedRow items list indexing and ITypedList, so a bound grid or report can read the
 * item properties through the collection.
 */
using System.Collections;		
using System.Collections.Generic;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.Interest
{
	#region Interface
    public interface IDetailedRowCollection :
        IMyCollection<IDetailedRow>,
        IList<IDetailedRow>,
        ICollection<IDetailedRow>,
        IEnumerable<IDetailedRow>,
        IEnumerable,
        ITypedList
    {
        string ToString();
    }
	#endregion
}
