// Stand-in for DevExpress.XtraGrid.Views.Grid.GridView (DevExpress.XtraGrid): the layout of a
// GridControl's rows; rows and columns are the grid's own.
using System.ComponentModel;
using System.Data;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraGrid.Views.Grid
{
    public class GridView : Component, ISupportInitialize
    {
        public GridView() { Columns = new Columns.GridColumnCollection(this); }
        public GridView(IContainer container) : this() { container?.Add(this); }

        public GridControl GridControl { get; set; }
        public string Name { get; set; }
        public string GroupPanelText { get; set; }
        public Columns.GridColumnCollection Columns { get; private set; }
        public GridOptions OptionsView { get; } = new GridOptions();
        public GridOptions OptionsFind { get; } = new GridOptions();
        public GridOptions OptionsFilter { get; } = new GridOptions();
        public GridOptions OptionsCustomization { get; } = new GridOptions();
        public GridOptions OptionsBehavior { get; } = new GridOptions();

        public event Base.RowCellCustomDrawEventHandler CustomDrawCell;
        public event CustomRowCellEditEventHandler CustomRowCellEditForEditing;

        /// <summary>Row handles (row indexes) of the selected rows.</summary>
        public int[] GetSelectedRows()
        {
            if (GridControl == null) return new int[0];
            return GridControl.SelectedRows.Cast<DataGridViewRow>().Select(r => r.Index)
                .Concat(GridControl.SelectedCells.Cast<DataGridViewCell>().Select(c => c.RowIndex))
                .Distinct().OrderBy(i => i).ToArray();
        }

        /// <summary>The DataRow shown in a row, or null.</summary>
        public DataRow GetDataRow(int rowHandle)
        {
            if (GridControl == null || rowHandle < 0 || rowHandle >= GridControl.Rows.Count) return null;
            return (GridControl.Rows[rowHandle].DataBoundItem as DataRowView)?.Row;
        }

        public void BeginInit() { }
        public void EndInit() { }

        internal void OnCustomDrawCell(Base.RowCellCustomDrawEventArgs e) { CustomDrawCell?.Invoke(this, e); }
        internal void OnCustomRowCellEdit(CustomRowCellEditEventArgs e) { CustomRowCellEditForEditing?.Invoke(this, e); }
    }

    /// <summary>Option flags (look and behaviour); stored only.</summary>
    public class GridOptions
    {
        public bool ShowGroupPanel { get; set; } = true;
        public bool AllowFindPanel { get; set; } = true;
        public bool AllowMRUFilterList { get; set; } = true;
        public bool AllowFilterEditor { get; set; } = true;
        public bool AllowSort { get; set; } = true;
        public bool AllowGroup { get; set; } = true;
        public bool AllowFilter { get; set; } = true;
        public bool ReadOnly { get; set; }
        public bool Editable { get; set; } = true;
    }
}
