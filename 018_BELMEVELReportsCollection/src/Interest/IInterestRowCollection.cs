/*
 * Lists IInterestRow items with IList indexing and ITypedList property discovery; it is the type
 * of IInterestData.InterestRows.
 */
using System.Collections;		
using System.Collections.Generic;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.Interest
{
	#region Interface
    public interface IInterestRowCollection :
        IMyCollection<IInterestRow>,
        IList<IInterestRow>,
        ICollection<IInterestRow>,
        IEnumerable<IInterestRow>,
        IEnumerable,
        ITypedList
    {
        string ToString();
    }
	#endregion
}
