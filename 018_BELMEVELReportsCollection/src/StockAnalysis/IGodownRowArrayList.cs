/*
 * Typed list of IGodownRow items; ITypedList supplies their property descriptors for data binding.
 */
namespace BELMEVEL.Reports.Collection.StockAnalysis {
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;

    public interface IGodownRowArrayList : IMyCollection<IGodownRow>, IList<IGodownRow>, ICollection<IGodownRow>, IEnumerable<IGodownRow>, IEnumerable, ITypedList {
        string ToString();
    }
}
