/*
 * Combines IList<T> with ITypedList, so binding controls can read the item properties, and adds
 * AddRange and ForEach.
 */
using System.Collections.Generic;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection
{
    public interface IMyCollection<T> : IList<T>, ITypedList
    {
        void AddRange(IEnumerable<T> collection);
        void ForEach(System.Action<T> action);
    }
}
