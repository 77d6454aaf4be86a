using System;
using System.Text;

namespace BELMEVEL.Reports.Collection.Interest
{
    /// <summary>
    /// The top lines of the bill-wise interest report; each holds its group lines.
    /// </summary>
    [Serializable]
    public class InterestRowCollection : MyCollection<IInterestRow>, IInterestRowCollection
    {
        /// <summary>Adds a new empty row at the end and returns it.</summary>
        public InterestRow Add()
        {
            InterestRow row = new InterestRow();
            Add(row);
            return row;
        }

        /// <exclude/>
        public override string ToString()
        {
            StringBuilder s = new StringBuilder();
            foreach (IInterestRow item in this)
                s.Append(item.ToString());
            return s.ToString();
        }
    }
}
