using System.Windows.Forms;

namespace GridExtensions
{
    /// <summary>The tool strip above a DataEntryGrid.</summary>
    public class GridToolbar : ToolStrip
    {
        public GridTextOptions TextOptions { get; } = new GridTextOptions();
    }
}
