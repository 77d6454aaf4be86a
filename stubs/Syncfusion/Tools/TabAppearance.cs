// Stand-in for Syncfusion.Windows.Forms.Tools.TabAppearance (Syncfusion.Tools): the look of a TabControlAdv's tabs.
namespace Syncfusion.Windows.Forms.Tools
{
    public enum TabAppearance
    {
        Default, OfficeXP, Office2007, StandardShort
    }
}
