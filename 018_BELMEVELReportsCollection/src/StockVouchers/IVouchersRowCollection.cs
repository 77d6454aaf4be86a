/*
 * Typed, bindable list of stock register voucher rows, held by IMainRow as VouchersRows.
 */
namespace BELMEVEL.Reports.Collection.StockVouchers {
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;

    public interface IVouchersRowCollection : IMyCollection<IVouchersRow>, IList<IVouchersRow>, ICollection<IVouchersRow>, IEnumerable<IVouchersRow>, IEnumerable, ITypedList {
        string ToString();
    }
}
