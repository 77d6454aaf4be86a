// Stand-in for Syncfusion.Windows.Forms.Tools.Office2010ColorScheme (Syncfusion.Tools): the
// Office 2010 colour set of a TabControlAdv (looks only).
namespace Syncfusion.Windows.Forms.Tools
{
    public enum Office2010ColorScheme
    {
        Blue, Silver, Black
    }
}
