// Stand-in for Syncfusion.XlsIO.IStyles (Syncfusion XlsIO, not served): a workbook's named styles.
namespace Syncfusion.XlsIO
{
    public interface IStyles
    {
        IStyle Add(string name);
    }
}
