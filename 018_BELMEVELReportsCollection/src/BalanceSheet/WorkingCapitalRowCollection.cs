/*
 * Holds working capital rows and can filter them by name into a new collection, leaving this
 * collection unchanged.
 */
using System;
using BELMEVEL.Reports.Collection;

namespace BELMEVEL.Reports.Collection.BalanceSheet {
    [Serializable]
    public class WorkingCapitalRowCollection: MyCollection<IWorkingCapitalRow>, IWorkingCapitalRowCollection {
        public override string ToString() {
            System.Text.StringBuilder s = new System.Text.StringBuilder();
            this.ForEach(delegate(IWorkingCapitalRow item){
                    s.AppendLine(item.ToString());
            });
            return s.ToString();
        }
    
        /// <summary>The rows whose Name is name; all rows when name is empty.</summary>
        public WorkingCapitalRowCollection GetRowsByDescription(string name)
        {
            WorkingCapitalRowCollection found = new WorkingCapitalRowCollection();
            foreach (IWorkingCapitalRow r in this)
                if (string.IsNullOrEmpty(name) || ((WorkingCapitalRow)r).Name == name) found.Add(r);
            return found;
        }
    }
}
