// Stand-in for Syncfusion.Windows.Forms.Tools.XPMenus.MainFrameBarManagerStyle (Syncfusion.Tools).
namespace Syncfusion.Windows.Forms.Tools.XPMenus
{
    /// <summary>
    /// Only three styles exist here; Syncfusion's own enum has more.
    /// </summary>
    public enum MainFrameBarManagerStyle { Default = 0, OfficeXP = 1, Office2003 = 2 }
}
