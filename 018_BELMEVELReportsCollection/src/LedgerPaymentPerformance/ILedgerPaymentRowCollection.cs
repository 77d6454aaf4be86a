/*
 * Lists ILedgerPaymentRow items; ILedgerPaymentRow.RowDetails uses this interface, while
 * IOtherLedgerDetailsRow.RowDetails uses the concrete LedgerPaymentRowCollection class.
 */
using System.Collections;		
using System.Collections.Generic;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.LedgerPaymentPerformance
{
	#region Interface
    public interface ILedgerPaymentRowCollection :
        IMyCollection<ILedgerPaymentRow>,
        IList<ILedgerPaymentRow>,
        ICollection<ILedgerPaymentRow>,
        IEnumerable<ILedgerPaymentRow>,
        IEnumerable,
        ITypedList
    {
        string ToString();
    }
	#endregion
}
