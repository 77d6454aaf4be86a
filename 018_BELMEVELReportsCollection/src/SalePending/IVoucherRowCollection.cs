/*
 * Typed, bindable list of sale-pending voucher rows with a Section name; IVoucherData uses this
 * type for both BillsMade and BillsNotMade.
 */
namespace BELMEVEL.Reports.Collection.SalePending {
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;

    public interface IVoucherRowCollection : IMyCollection<IVoucherRow>, IList<IVoucherRow>, ICollection<IVoucherRow>, IEnumerable<IVoucherRow>, IEnumerable, ITypedList {
        string Section { get; set; }
        string ToString();
    }
}
