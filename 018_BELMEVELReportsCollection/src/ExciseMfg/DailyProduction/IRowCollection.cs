/*
 * Defines a list of IRow items that also implements ITypedList, so data-binding code can discover
 * the row properties through the collection itself.
 */
using System.Collections;		
using System.Collections.Generic;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.ExciseMfg.DailyProduction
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
