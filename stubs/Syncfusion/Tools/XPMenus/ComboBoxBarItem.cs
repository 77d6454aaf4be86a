// Stand-in for Syncfusion.Windows.Forms.Tools.XPMenus.ComboBoxBarItem (Syncfusion.Tools): a bar
// item holding a combo box; its width and list-button state are looks only and are stored.
namespace Syncfusion.Windows.Forms.Tools.XPMenus
{
    public class ComboBoxBarItem : BarItem
    {
        public int ComboBoxWidth { get; set; }
        public ElementListButtonState ElementListButtonState { get; set; }
    }
}
