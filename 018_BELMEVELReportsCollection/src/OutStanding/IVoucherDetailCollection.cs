/*
 * Typed list of IVoucherDetail entries; ITypedList exposes the entry properties so bound controls
 * can build columns.
 */
namespace BELMEVEL.Reports.Collection.OutStanding {
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;

    public interface IVoucherDetailCollection : IMyCollection<IVoucherDetail>, IList<IVoucherDetail>, ICollection<IVoucherDetail>, IEnumerable<IVoucherDetail>, IEnumerable, ITypedList {
        string ToString();
    }
}
