/*
 * Typed, bindable list of pending entries, held by IVouchersRow as PendingRows; the items are
 * IComparable for sorting.
 */
namespace BELMEVEL.Reports.Collection.StockVouchers {
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;

    public interface IPendingRowCollection : IMyCollection<IPendingRow>, IList<IPendingRow>, ICollection<IPendingRow>, IEnumerable<IPendingRow>, IEnumerable, ITypedList {
        string ToString();
    }
}
