/*
 * Holds the column groups of a balance sheet report. ToString puts each group's text on its own
 * line, and Add builds a group from an ID and a total, appends it and returns it so the caller can
 * set more on it.
 */
using System;
using BELMEVEL.Reports.Collection;

namespace BELMEVEL.Reports.Collection.BalanceSheet {
    [Serializable]
    public class ColGroupCollection: MyCollection<IColGroup>, IColGroupCollection {
        public override string ToString() {
            System.Text.StringBuilder s = new System.Text.StringBuilder();
            this.ForEach(delegate(IColGroup item){
                    s.AppendLine(item.ToString());
            });
            return s.ToString();
        }
    
        /// <summary>Adds a column group holding a total and returns it.</summary>
        public ColGroup Add(string id, decimal total, bool showPercent, bool showBudget = false)
        {
            // This method does not check for a duplicate ID before adding the group.
            ColGroup col = new ColGroup { ID = id, Value = total, ShowPercent = showPercent, ShowBudget = showBudget };
            Add(col);
            return col;
        }
    }
}
