/*
 * A serializable typed collection of IColGroup items that also declares IColGroupCollection and
 * ITypedList. Its text form is the concatenated ToString output of its groups.
 */
using System;
using System.Text;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.ItemComparison {
    [Serializable]
    public class ColGroupCollection : MyCollection<IColGroup>, IColGroupCollection, System.ComponentModel.ITypedList {
        #region Methods
        public override string ToString() {
            System.Text.StringBuilder s = new System.Text.StringBuilder();
            // Groups are appended with no separator between them.
            ForEach(delegate(IColGroup item) { s.Append(item.ToString()); });
            return s.ToString();
        }
        #endregion Methods
    }

}
