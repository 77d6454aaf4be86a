/*
 * Combines the list, typed-list and IMyCollection contracts over IRow, and adds two decimal
 * properties that belong to the collection itself, not to any single row.
 */
using System.Collections;		
using System.Collections.Generic;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.GhanaVATAnalysis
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
        decimal AssessableValue { get; set; }
        decimal VatAmount { get; set; }
        string ToString();
    }
	#endregion
}
