/*
 * Typed list of IItemDetail lines; ITypedList lets binding code discover the item properties
 * without reading an item.
 */
namespace BELMEVEL.Reports.Collection.OutStanding {
    using System.Collections;
    using System.Collections.Generic;
    using System.ComponentModel;

    public interface IItemDetailCollection : IMyCollection<IItemDetail>, IList<IItemDetail>, ICollection<IItemDetail>, IEnumerable<IItemDetail>, IEnumerable, ITypedList {
        string ToString();
    }
}
