// Stand-in for Syncfusion.Windows.Forms.Tools.TabRendererOffice2007 (Syncfusion.Tools): the
// Office 2007 tab renderer; only its colour choice (NormalColor) is used, as a TabControlAdv theme.
namespace Syncfusion.Windows.Forms.Tools
{
    public class TabRendererOffice2007
    {
        public enum NormalColor
        {
            Blue,
            Silver,
            Black
        }
    }
}
