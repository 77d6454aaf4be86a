/*
 * List of order-details voucher rows that also carries section-level figures: total order
 * quantity, total balance quantity and total value, plus a Symbol, a DecimalPlaces count and a
 * Section name.
 */
namespace BELMEVEL.Reports.Collection.OrderDetails {
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;

    public interface IVoucherRowCollection : IMyCollection<IVoucherRow>, IList<IVoucherRow>, ICollection<IVoucherRow>, IEnumerable<IVoucherRow>, IEnumerable, ITypedList {
        int DecimalPlaces { get; set; }
        string Section { get; set; }
        string Symbol { get; set; }
        string ToString();
        decimal TotalBalanceQty { get; set; }
        decimal TotalOrderQty { get; set; }
        decimal TotalValue { get; set; }
    }
}
