/*
 * Lists IMonthlyCashFlowRow items with IList indexing and ITypedList; it is the type of
 * IMainRow.MonthlyCashFlowRows in this namespace.
 */
using System.Collections;		
using System.Collections.Generic;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.MonthlyCashFlow
{
	#region Interface
    public interface IMonthlyCashFlowRowCollection :
        IMyCollection<IMonthlyCashFlowRow>,
        IList<IMonthlyCashFlowRow>,
        ICollection<IMonthlyCashFlowRow>,
        IEnumerable<IMonthlyCashFlowRow>,
        IEnumerable,
        ITypedList
    {
        string ToString();
    }
	#endregion
}
