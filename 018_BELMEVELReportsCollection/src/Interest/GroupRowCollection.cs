using System;

namespace BELMEVEL.Reports.Collection.Interest
{
    /// <summary>
    /// The group lines under one top line of the bill-wise interest report.
    /// </summary>
    [Serializable]
    public class GroupRowCollection : MyCollection<GroupRow>
    {
        /// <summary>Adds a new empty row at the end and returns it.</summary>
        public GroupRow Add()
        {
            GroupRow row = new GroupRow();
            Add(row);
            return row;
        }
    }
}
