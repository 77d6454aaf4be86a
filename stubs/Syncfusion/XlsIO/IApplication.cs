// Stand-in for Syncfusion.XlsIO.IApplication (Syncfusion XlsIO, not served): the spreadsheet
// application and its workbooks.
namespace Syncfusion.XlsIO
{
    public interface IApplication
    {
        IWorkbooks Workbooks { get; }
    }
}
