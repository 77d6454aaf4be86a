// Stand-in for Syncfusion.Windows.Forms.Grid.Grouping.GridGroupingControl (Syncfusion Grouping):
// a grid showing the rows of its DataSource (a DataGridView); its table model's ReadOnly
// applies to the grid, the other settings only set looks and are stored.
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Grid.Grouping
{
    public class GridGroupingControl : DataGridView
    {
        public GridGroupingControl()
        {
            AllowUserToAddRows = false;
            TableModel = new GridTableModel(this);
        }

        public GridTableControl TableControl { get; } = new GridTableControl();
        public GridTableModel TableModel { get; private set; }
        public Syncfusion.Windows.Forms.GridVisualStyles GridVisualStyles { get; set; }
        public bool ShowToolBar { get; set; }
        public bool SupportTabKey { get; set; }
        public bool ThemesEnabled { get; set; } = true;

        public event GridTableControlDrawCellDisplayTextEventHandler TableControlDrawCellDisplayText;

        protected override void OnCellFormatting(DataGridViewCellFormattingEventArgs e)
        {
            base.OnCellFormatting(e);
            if (TableControlDrawCellDisplayText == null || e.RowIndex < 0) return;
            GridTableControlDrawCellDisplayTextEventArgs a = new GridTableControlDrawCellDisplayTextEventArgs(e.RowIndex, e.ColumnIndex, System.Convert.ToString(e.Value));
            TableControlDrawCellDisplayText(this, a);
            e.Value = a.DisplayText;
            e.FormattingApplied = true;
        }
    }
}
