// Stand-in for Syncfusion.Grouping.TableDescriptor (Syncfusion Grouping, not served): how a
// table is grouped.
namespace Syncfusion.Grouping
{
    public class TableDescriptor
    {
        public TableDescriptor() { GroupDescriptors = new GroupDescriptorCollection(); }

        public GroupDescriptorCollection GroupDescriptors { get; private set; }
    }
}
