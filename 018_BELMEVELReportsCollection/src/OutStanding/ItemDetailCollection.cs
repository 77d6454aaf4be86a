#region References

using System;
using System.Text;
using System.ComponentModel;

#endregion

namespace BELMEVEL.Reports.Collection.OutStanding
{
    #region ItemDetailCollection

    /// <summary>
    /// Typed collections are the preferred approach to this problem because
    ///  they allow binding to a typed property instead of just the generic
    ///  PropertyDescriptor list returned by GetItemProperties.
    /// </summary>
    [Serializable]
    public class ItemDetailCollection : MyCollection<IItemDetail>, IItemDetailCollection
    {
        /// <summary>
        /// Same output shape as the reorder status collection: one item per line with a trailing
        /// newline, and an empty string when there are no items.
        /// </summary>
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();
            this.ForEach(delegate(IItemDetail item)
            {
                s.Append(item.ToString());
                s.Append("\n");
            });
            return s.ToString();
        }
    }

    #endregion
}
