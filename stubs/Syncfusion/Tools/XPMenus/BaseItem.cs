// Stand-in for Syncfusion.Windows.Forms.Tools.XPMenus.BaseItem (Syncfusion.Tools): the base of
// every menu/toolbar item, as the lists of a parent item hold them.
using System.ComponentModel;

namespace Syncfusion.Windows.Forms.Tools.XPMenus
{
    public class BaseItem : Component
    {
    }
}
