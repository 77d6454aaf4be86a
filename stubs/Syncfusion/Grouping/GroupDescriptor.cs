// Stand-in for Syncfusion.Grouping.GroupDescriptor (Syncfusion Grouping, not served): group by
// one field.
namespace Syncfusion.Grouping
{
    public class GroupDescriptor
    {
        public GroupDescriptor(string name) { Name = name; }

        public string Name { get; private set; }

        public override string ToString() { return Name; }
    }
}
