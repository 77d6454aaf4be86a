using System;
using BELMEVEL.Reports.Collection;

namespace BELMEVEL.Reports.Collection.BalanceSheet {
    [Serializable]
    public class ColGroupCollection: MyCollection<IColGroup>, IColGroupCollection {
        /// <summary>
        /// One line per column group; a null group throws.
        /// </summary>
        public override string ToString() {
            System.Text.StringBuilder s = new System.Text.StringBuilder();
            this.ForEach(delegate(IColGroup item){
                    s.AppendLine(item.ToString());
            });
            return s.ToString();
        }
    }
}
