/*
 * Typed, bindable list of stock-analysis lines; each line is IComparable, which a default sort of
 * the list relies on.
 */
namespace BELMEVEL.Reports.Collection.StockAnalysis {
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;

    public interface IStockAnalysisRowArrayList : IMyCollection<IStockAnalysisRow>, IList<IStockAnalysisRow>, ICollection<IStockAnalysisRow>, IEnumerable<IStockAnalysisRow>, IEnumerable, ITypedList {
        string ToString();
    }
}
