// Stand-in for DevExpress.XtraTab.XtraTabPage (DevExpress.XtraTab): a page of an
// XtraTabControl, a Windows Forms TabPage.
namespace DevExpress.XtraTab
{
    public class XtraTabPage : System.Windows.Forms.TabPage
    {
    }
}
