using System.Windows.Forms;

namespace GridExtensions
{
    /// <summary>The panel of a DataEntryGrid that edits the current row field by field: a header
    /// (shown when ShowHeader) and an actions bar.</summary>
    public class GridEntryForm : Panel
    {
        public Panel Header { get; } = new Panel();
        public Panel ActionsBar { get; } = new Panel();
        public bool ShowHeader { get; set; }
    }
}
