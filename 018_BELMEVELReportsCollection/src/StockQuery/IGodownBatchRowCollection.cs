/*
 * Typed, bindable list of godown and batch quantity lines; IStockQueryRow holds one as
 * GodownBatchDetails.
 */
namespace BELMEVEL.Reports.Collection.StockQuery {
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;

    public interface IGodownBatchRowCollection : IMyCollection<IGodownBatchRow>, IList<IGodownBatchRow>, ICollection<IGodownBatchRow>, IEnumerable<IGodownBatchRow>, IEnumerable, ITypedList {
        string ToString();
    }
}
