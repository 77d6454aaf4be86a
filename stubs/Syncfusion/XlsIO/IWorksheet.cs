// Stand-in for Syncfusion.XlsIO.IWorksheet (Syncfusion XlsIO, not served): a worksheet; Range
// reaches its cells by address ("A1", "A1:G13"), UsedRange covers the cells written.
namespace Syncfusion.XlsIO
{
    public interface IWorksheet
    {
        string Name { get; set; }

        IRange Range { get; }

        IRange UsedRange { get; }

        /// <summary>The sheet's rows, first row at index 0, up to the last row holding a cell.</summary>
        IRange[] Rows { get; }

        void Activate();
    }
}
