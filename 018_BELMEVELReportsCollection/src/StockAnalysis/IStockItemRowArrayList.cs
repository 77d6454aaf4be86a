/*
 * Typed list of IStockItemRow items; ITypedList lets bound views describe the item properties
 * without reading any item.
 */
namespace BELMEVEL.Reports.Collection.StockAnalysis {
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;

    public interface IStockItemRowArrayList : IMyCollection<IStockItemRow>, IList<IStockItemRow>, ICollection<IStockItemRow>, IEnumerable<IStockItemRow>, IEnumerable, ITypedList {
        string ToString();
    }
}
