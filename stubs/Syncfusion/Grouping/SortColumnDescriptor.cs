// Stand-in for Syncfusion.Grouping.SortColumnDescriptor (Syncfusion Grouping, not served): sort
// by one column in one direction.
using System.ComponentModel;

namespace Syncfusion.Grouping
{
    public class SortColumnDescriptor
    {
        public SortColumnDescriptor(string name, ListSortDirection direction)
        {
            Name = name;
            SortDirection = direction;
        }

        public string Name { get; private set; }
        public ListSortDirection SortDirection { get; private set; }

        public override string ToString() { return Name + " " + SortDirection; }
    }
}
