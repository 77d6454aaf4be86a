/*
 * Typed, bindable list of ICategoryRow items; IStockQueryRow holds one as CategoryDetails.
 */
namespace BELMEVEL.Reports.Collection.StockQuery {
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;

    public interface ICategoryRowCollection : IMyCollection<ICategoryRow>, IList<ICategoryRow>, ICollection<ICategoryRow>, IEnumerable<ICategoryRow>, IEnumerable, ITypedList {
        string ToString();
    }
}
