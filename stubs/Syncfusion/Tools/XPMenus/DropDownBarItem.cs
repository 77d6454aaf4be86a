// Stand-in for Syncfusion.Windows.Forms.Tools.XPMenus.DropDownBarItem (Syncfusion.Tools): a bar
// item that drops down a list of items.
namespace Syncfusion.Windows.Forms.Tools.XPMenus
{
    public class DropDownBarItem : ParentBarItem
    {
        public string BarName { get; set; }
    }
}
