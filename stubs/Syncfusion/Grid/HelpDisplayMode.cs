// Stand-in for Syncfusion.Windows.Forms.Grid.HelpDisplayMode (Syncfusion grid, not served).
namespace Syncfusion.Windows.Forms.Grid
{
    public enum HelpDisplayMode { Always, Never, Tooltip }
}
