// Stand-in for DevExpress.XtraTab.XtraTabControl (DevExpress.XtraTab): a tab control.
using System.Windows.Forms;

namespace DevExpress.XtraTab
{
    public class XtraTabControl : TabControl, System.ComponentModel.ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }
}
