// Stand-in for Syncfusion.XlsIO.Implementation.ApplicationImpl (Syncfusion XlsIO, not served):
// the spreadsheet application of an ExcelEngine.
namespace Syncfusion.XlsIO.Implementation
{
    public class ApplicationImpl : IApplication
    {
        private readonly IWorkbooks workbooks = new WorkbooksCollection();

        public IWorkbooks Workbooks
        {
            get { return workbooks; }
        }
    }
}
