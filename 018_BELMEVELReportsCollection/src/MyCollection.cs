using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection
{
    /// <summary>
    /// Base of every report row collection: a serializable list whose item properties data-bound
    /// report grids read through ITypedList.
    /// </summary>
    [Serializable]
    public class MyCollection<T> : List<T>, IMyCollection<T>
    {
        /// <summary>
        /// Runs action on each item in list order.
        /// </summary>
        public void Iterate(Action<T> action)
        {
            ForEach(action);
        }

        public PropertyDescriptorCollection GetItemProperties(PropertyDescriptor[] listAccessors)
        {
            return TypeDescriptor.GetProperties(typeof(T));
        }

        public string GetListName(PropertyDescriptor[] listAccessors)
        {
            return typeof(T).Name;
        }
    }
}
