/*
 * Typed list of outstanding IVoucherRow lines; the items are IComparable, which a default-comparer
 * sort of them relies on.
 */
namespace BELMEVEL.Reports.Collection.OutStanding {
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;

    public interface IVoucherRowCollection : IMyCollection<IVoucherRow>, IList<IVoucherRow>, ICollection<IVoucherRow>, IEnumerable<IVoucherRow>, IEnumerable, ITypedList {
        string ToString();
    }
}
