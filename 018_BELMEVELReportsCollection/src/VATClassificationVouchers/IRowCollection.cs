/*
 * Typed, bindable list of VAT classification voucher rows, used for IData.Rows and for nested
 * Rows.
 */
namespace BELMEVEL.Reports.Collection.VATClassificationVouchers {
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;

    public interface IRowCollection : IMyCollection<IRow>, IList<IRow>, ICollection<IRow>, IEnumerable<IRow>, IEnumerable, ITypedList {
        string ToString();
    }
}
