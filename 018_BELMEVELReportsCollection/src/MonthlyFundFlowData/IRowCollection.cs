/*
 * Lists MonthlyFundFlowData IRow items, and serves both as a column's top-level rows and as each
 * row's children.
 */
using System.Collections;		
using System.Collections.Generic;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.MonthlyFundFlowData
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
