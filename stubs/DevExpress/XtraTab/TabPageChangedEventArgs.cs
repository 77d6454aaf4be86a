// Stand-in for DevExpress.XtraTab.TabPageChangedEventArgs (DevExpress.XtraTab): the page left
// and the page now selected when an XtraTabControl changes its page.
namespace DevExpress.XtraTab
{
    public class TabPageChangedEventArgs : System.EventArgs
    {
        public TabPageChangedEventArgs(XtraTabPage prevPage, XtraTabPage page)
        {
            PrevPage = prevPage;
            Page = page;
        }

        public XtraTabPage PrevPage { get; private set; }

        public XtraTabPage Page { get; private set; }
    }
}
