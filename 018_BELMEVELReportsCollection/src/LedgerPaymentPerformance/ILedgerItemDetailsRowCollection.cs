/*
 * Lists ILedgerItemDetailsRow items with IList indexing and ITypedList; it is the type of
 * ILedgerPaymentRow.RowItemDetails.
 */
using System.Collections;		
using System.Collections.Generic;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.LedgerPaymentPerformance
{
	#region Interface
    public interface ILedgerItemDetailsRowCollection :
        IMyCollection<ILedgerItemDetailsRow>,
        IList<ILedgerItemDetailsRow>,
        ICollection<ILedgerItemDetailsRow>,
        IEnumerable<ILedgerItemDetailsRow>,
        IEnumerable,
        ITypedList
    {
        string ToString();
    }
	#endregion
}
