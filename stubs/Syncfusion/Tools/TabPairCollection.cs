// Stand-in for Syncfusion's TabControlAdv tab-pair list (Syncfusion.Tools): pairs of tabs shown
// together; kept as a list.
using System.Collections;

namespace Syncfusion.Windows.Forms.Tools
{
    public class TabPairCollection : ArrayList
    {
    }
}
