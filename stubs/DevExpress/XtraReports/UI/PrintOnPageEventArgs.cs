// Stand-in for DevExpress.XtraReports.UI.PrintOnPageEventArgs (DevExpress.XtraReports): the
// page an element is printed on.
using System;

namespace DevExpress.XtraReports.UI
{
    public class PrintOnPageEventArgs : EventArgs
    {
        public PrintOnPageEventArgs(int pageIndex, int pageCount) { PageIndex = pageIndex; PageCount = pageCount; }
        public int PageIndex { get; private set; }
        public int PageCount { get; private set; }
        public bool Cancel { get; set; }
    }
}
