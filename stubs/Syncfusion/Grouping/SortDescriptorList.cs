// Stand-in for Syncfusion.Grouping.SortDescriptorList (Syncfusion Grouping, not served).
using System.Collections.Generic;

namespace Syncfusion.Grouping
{
    public class SortDescriptorList : List<SortColumnDescriptor>
    {
    }
}
