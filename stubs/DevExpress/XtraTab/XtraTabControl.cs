// Stand-in for DevExpress.XtraTab.XtraTabControl (DevExpress.XtraTab): a Windows Forms
// TabControl with DevExpress's names for the selected page and its change event.
using System.Windows.Forms;

namespace DevExpress.XtraTab
{
    /// <summary>
    /// Unlike DevExpress, this derives from the Windows Forms TabControl, and BeginInit and EndInit
    /// do nothing.
    /// </summary>
    public class XtraTabControl : TabControl, System.ComponentModel.ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }

        private TabPage lastPage;

        public event TabPageChangedEventHandler SelectedPageChanged;

        public XtraTabPage SelectedTabPage
        {
            get { return SelectedTab as XtraTabPage; }
            set { SelectedTab = value; }
        }

        public int SelectedTabPageIndex
        {
            get { return SelectedIndex; }
            set { SelectedIndex = value; }
        }

        protected override void OnSelectedIndexChanged(System.EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            TabPage prev = lastPage;
            lastPage = SelectedTab;
            if (SelectedPageChanged != null)
                SelectedPageChanged(this, new TabPageChangedEventArgs(prev as XtraTabPage, SelectedTab as XtraTabPage));
        }
    }
}
