/*
 * A serializable typed collection of interest detail rows whose text form joins each item's own
 * ToString in collection order, with no separator between items.
 */
#region Namspaces

using System;
using System.Collections.ObjectModel;
using System.Text;
#endregion
namespace BELMEVEL.Reports.Collection.Interest
{
    [Serializable()]
    public class DetailedRowCollection : MyCollection<IDetailedRow>, IDetailedRowCollection
    {

        #region Methods

        /// <exclude/>
        public override string ToString()
        {
            // An empty collection gives an empty string, since the loop body never runs.
            StringBuilder s = new StringBuilder();

            foreach (IDetailedRow item in this)
                s.Append(item.ToString());
            
            return s.ToString();
        }


        #endregion
    }
}
