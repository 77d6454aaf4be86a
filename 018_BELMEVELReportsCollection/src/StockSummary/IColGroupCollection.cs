/*
 * Typed, bindable list of stock-summary column groups; IRow holds a concrete ColGroupCollection as
 * Cols.
 */
namespace BELMEVEL.Reports.Collection.StockSummary {
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;

    public interface IColGroupCollection : IMyCollection<IColGroup>, IList<IColGroup>, ICollection<IColGroup>, IEnumerable<IColGroup>, IEnumerable, ITypedList {
        string ToString();
    }
}
