// Stand-in for Syncfusion.Grouping.GroupDescriptorCollection (Syncfusion Grouping, not served).
using System.Collections.ObjectModel;

namespace Syncfusion.Grouping
{
    public class GroupDescriptorCollection : Collection<GroupDescriptor>
    {
    }
}
