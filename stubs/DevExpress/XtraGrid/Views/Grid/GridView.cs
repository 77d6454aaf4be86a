// Stand-in for DevExpress.XtraGrid.Views.Grid.GridView (DevExpress.XtraGrid): the main view of
// a GridControl; reads and writes the rows the grid shows (its DataSource's DataRows) and
// forwards the grid's mouse and key events.
using System.Data;
using System.Windows.Forms;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid.Views.Grid
{
    public class GridView : BaseView
    {
        private readonly GridViewOptions options = new GridViewOptions();
        private GridControl hooked;

        public event CustomColumnDisplayTextEventHandler CustomColumnDisplayText;
        public event CustomRowCellEditEventHandler CustomRowCellEdit;
        public event RowStyleEventHandler RowStyle;
        public event System.EventHandler<DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs> ValidatingEditor;
        public event System.EventHandler Click;
        public event System.EventHandler DoubleClick;
        public event KeyEventHandler KeyDown;
        public event KeyEventHandler KeyUp;

        public GridView()
        {
            Columns = new GridColumnCollection(this);
        }

        public GridView(System.ComponentModel.IContainer container) : this()
        {
        }

        public GridColumnCollection Columns { get; private set; }

        public GridViewOptions OptionsView { get { return options; } }
        public GridViewOptions OptionsCustomization { get { return options; } }
        public GridViewOptions OptionsBehavior { get { return options; } }
        public GridViewOptions OptionsDetail { get { return options; } }

        public int RowCount
        {
            get { Hook(); return GridControl == null ? 0 : GridControl.Rows.Count; }
        }

        public GridColumn FocusedColumn
        {
            get
            {
                Hook();
                return GridControl == null || GridControl.CurrentCell == null ? null
                    : Columns[GridControl.CurrentCell.ColumnIndex];
            }
            set
            {
                Hook();
                if (value != null && GridControl != null && GridControl.CurrentRow != null)
                    GridControl.CurrentCell = GridControl.CurrentRow.Cells[value.Column.Index];
            }
        }

        public DataRow GetDataRow(int rowHandle)
        {
            Hook();
            if (GridControl == null || rowHandle < 0 || rowHandle >= GridControl.Rows.Count) return null;
            DataRowView drv = GridControl.Rows[rowHandle].DataBoundItem as DataRowView;
            return drv == null ? null : drv.Row;
        }

        public void SetRowCellValue(int rowHandle, string fieldName, object value)
        {
            DataRow row = GetDataRow(rowHandle);
            if (row != null)
                row[fieldName] = value ?? System.DBNull.Value;
            else if (GridControl != null && rowHandle >= 0 && rowHandle < GridControl.Rows.Count)
                GridControl.Rows[rowHandle].Cells[fieldName].Value = value;
        }

        public void SetRowCellValue(int rowHandle, GridColumn column, object value)
        {
            SetRowCellValue(rowHandle, column.Column.Name, value);
        }

        /// <summary>Lets the user show or hide columns (a checked list of the columns).</summary>
        public void ShowCustomization()
        {
            Hook();
            if (GridControl == null) return;
            using (Form f = new Form())
            {
                CheckedListBox list = new CheckedListBox();
                list.Dock = DockStyle.Fill;
                list.CheckOnClick = true;
                foreach (DataGridViewColumn c in GridControl.Columns)
                    list.Items.Add(c.HeaderText, c.Visible);
                f.Text = "Customization";
                f.Controls.Add(list);
                f.ShowDialog();
                for (int i = 0; i < list.Items.Count; i++)
                    GridControl.Columns[i].Visible = list.GetItemChecked(i);
            }
        }

        /// <summary>Master-detail rows are not shown by the stand-in, so nothing is expanded.</summary>
        public void CollapseAllDetails()
        {
        }

        private void Hook()
        {
            if (GridControl == null || hooked == GridControl) return;
            hooked = GridControl;
            GridControl.HandleCreated += delegate
            {
                hooked.ReadOnly = !options.Editable;
                hooked.AllowUserToResizeColumns = options.AllowColumnResizing;
                hooked.AllowUserToOrderColumns = options.AllowColumnMoving;
            };
            GridControl.Click += delegate (object s, System.EventArgs e) { if (Click != null) Click(this, e); };
            GridControl.DoubleClick += delegate (object s, System.EventArgs e) { if (DoubleClick != null) DoubleClick(this, e); };
            GridControl.KeyDown += delegate (object s, KeyEventArgs e) { if (KeyDown != null) KeyDown(this, e); };
            GridControl.KeyUp += delegate (object s, KeyEventArgs e) { if (KeyUp != null) KeyUp(this, e); };
            GridControl.CellFormatting += delegate (object s, DataGridViewCellFormattingEventArgs e)
            {
                if (CustomColumnDisplayText == null) return;
                CustomColumnDisplayTextEventArgs a = new CustomColumnDisplayTextEventArgs();
                a.Value = e.Value;
                a.DisplayText = System.Convert.ToString(e.Value);
                CustomColumnDisplayText(this, a);
                e.Value = a.DisplayText;
                e.FormattingApplied = true;
            };
            GridControl.RowPrePaint += delegate (object s, DataGridViewRowPrePaintEventArgs e)
            {
                if (RowStyle != null) RowStyle(this, new RowStyleEventArgs { RowHandle = e.RowIndex });
            };
            GridControl.CellBeginEdit += delegate (object s, DataGridViewCellCancelEventArgs e)
            {
                if (CustomRowCellEdit != null) CustomRowCellEdit(this, new CustomRowCellEditEventArgs { RowHandle = e.RowIndex });
            };
            GridControl.CellValidating += delegate (object s, DataGridViewCellValidatingEventArgs e)
            {
                if (ValidatingEditor == null) return;
                DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs a =
                    new DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs(e.FormattedValue);
                ValidatingEditor(this, a);
                e.Cancel = !a.Valid;
            };
        }

        protected override void OnGridControlChanged()
        {
            Hook();
        }
    }
}
