// Stand-in for DevExpress.XtraGrid.Views.Grid.GridView (DevExpress.XtraGrid): the table view of
// a GridControl: options, hit tests, column chooser and filter editor over the grid's rows.
// Grouped columns sort the rows first and each group's first row shows a band with the group's
// values and row count; a column header's right-click menu (ShowGridMenu) sorts, groups and opens
// the column chooser. Master-detail rows are not shown: those calls keep their state only. It
// forwards the grid's cell formatting, row painting, editing and validating as the view's
// events, and applies Editable, AllowColumnResizing and AllowColumnMoving to the grid; a ticked
// check box is posted to its row at once.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;

namespace DevExpress.XtraGrid.Views.Grid
{
    /// <summary>
    /// Group rows are not rows of their own: grouping sorts the data and paints a band over each
    /// group's first data row, so handles stay grid row indexes and groups cannot collapse, unlike
    /// DevExpress's negative-handle group rows.
    /// </summary>
    public class GridView : ColumnView
    {
        public GridView() { }
        public GridView(GridControl grid) { GridControl = grid; }
        public GridView(IContainer container) { if (container != null) container.Add(this); }

        public ColumnViewOptionsView OptionsView { get; } = new ColumnViewOptionsView();
        public ColumnViewOptionsBehavior OptionsBehavior { get; } = new ColumnViewOptionsBehavior();
        public ColumnViewOptionsCustomization OptionsCustomization { get; } = new ColumnViewOptionsCustomization();
        public OptionsLayoutGrid OptionsLayout { get; } = new OptionsLayoutGrid();
        public ColumnViewOptionsFind OptionsFind { get; } = new ColumnViewOptionsFind();
        public ColumnViewOptionsFilter OptionsFilter { get; } = new ColumnViewOptionsFilter();
        public GridOptionsDetail OptionsDetail { get; } = new GridOptionsDetail();
        public GridOptionsMenu OptionsMenu { get; } = new GridOptionsMenu();
        public GridOptionsNavigation OptionsNavigation { get; } = new GridOptionsNavigation();
        public GridOptionsSelection OptionsSelection { get; } = new GridOptionsSelection();
        public GridViewAppearances Appearance { get; } = new GridViewAppearances();
        public GridGroupSummaryItemCollection GroupSummary { get; } = new GridGroupSummaryItemCollection();
        public string GroupPanelText { get; set; }
        public ViewCaptionMode ViewCaptionMode { get; set; }
        public ScrollVisibility HorzScrollVisibility { get; set; }
        public ScrollVisibility VertScrollVisibility { get; set; }
        public int ColumnPanelRowHeight { get; set; }
        public object GroupInterval { get; set; }

        public event FilterPopupListBoxEventHandler ShowFilterPopupListBox;
        public event GridMenuEventHandler ShowGridMenu;
        public event EventHandler EndGrouping;
        public event CustomColumnDisplayTextEventHandler CustomColumnDisplayText;
        public event CustomRowCellEditEventHandler CustomRowCellEdit;
        public event CustomRowCellEditEventHandler CustomRowCellEditForEditing;
        public event RowCellCustomDrawEventHandler CustomDrawCell;
        public event RowStyleEventHandler RowStyle;
        public event EventHandler<DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs> ValidatingEditor;
        public event KeyEventHandler KeyUp;

        private GridControl hooked;

        protected override void OnGridControlChanged()
        {
            if (GridControl == null || hooked == GridControl) return;
            hooked = GridControl;
            GridControl grid = GridControl;
            grid.HandleCreated += delegate
            {
                // These options are copied once, when the grid's handle is created; later changes
                // have no effect, while DevExpress applies option changes at once.
                grid.ReadOnly = !OptionsBehavior.Editable;
                grid.AllowUserToResizeColumns = OptionsCustomization.AllowColumnResizing;
                grid.AllowUserToOrderColumns = OptionsCustomization.AllowColumnMoving;
            };
            grid.KeyUp += delegate (object s, KeyEventArgs e) { if (grid.MainView == this && KeyUp != null) KeyUp(this, e); };
            grid.CellFormatting += delegate (object s, DataGridViewCellFormattingEventArgs e)
            {
                if (grid.MainView != this || CustomColumnDisplayText == null) return;
                CustomColumnDisplayTextEventArgs a = new CustomColumnDisplayTextEventArgs();
                a.Value = e.Value;
                a.DisplayText = Convert.ToString(e.Value);
                CustomColumnDisplayText(this, a);
                // With FormattingApplied set, a column's DisplayFormat no longer applies to any
                // cell once a handler is attached, and DisplayText starts unformatted, unlike
                // DevExpress.
                e.Value = a.DisplayText;
                e.FormattingApplied = true;
            };
            grid.RowPrePaint += delegate (object s, DataGridViewRowPrePaintEventArgs e)
            {
                // The args are dropped after the call, so an appearance a handler sets is not
                // painted, unlike DevExpress.
                if (grid.MainView == this && RowStyle != null) RowStyle(this, new RowStyleEventArgs { RowHandle = e.RowIndex });
            };
            grid.CellBeginEdit += delegate (object s, DataGridViewCellCancelEventArgs e)
            {
                if (grid.MainView != this) return;
                GridColumn column = e.ColumnIndex < 0 ? null : ColumnOf(grid.Columns[e.ColumnIndex]);
                // A RepositoryItem a handler assigns is not read, so the cell keeps the grid's own
                // editor, unlike DevExpress.
                if (CustomRowCellEdit != null) CustomRowCellEdit(this, new CustomRowCellEditEventArgs(e.RowIndex, column));
                if (CustomRowCellEditForEditing != null) CustomRowCellEditForEditing(this, new CustomRowCellEditEventArgs(e.RowIndex, column));
            };
            grid.CellPainting += delegate (object s, DataGridViewCellPaintingEventArgs e)
            {
                if (grid.MainView != this || CustomDrawCell == null || e.RowIndex < 0 || e.ColumnIndex < 0) return;
                RowCellCustomDrawEventArgs a = new RowCellCustomDrawEventArgs(e.RowIndex, ColumnOf(grid.Columns[e.ColumnIndex]), Convert.ToString(e.FormattedValue));
                CustomDrawCell(this, a);
                // Only Handled is read back; a changed CellText or Appearance is not drawn, as
                // DevExpress would draw it.
                e.Handled = a.Handled;
            };
            grid.ColumnHeaderMouseClick += delegate (object s, DataGridViewCellMouseEventArgs e)
            {
                if (grid.MainView != this || e.Button != MouseButtons.Right || e.ColumnIndex < 0) return;
                GridColumn column = ColumnOf(grid.Columns[e.ColumnIndex]);
                if (column == null) return;
                DevExpress.Utils.Menu.DXPopupMenu menu = new DevExpress.Utils.Menu.DXPopupMenu();
                menu.Items.Add(new DevExpress.Utils.Menu.DXMenuItem("Sort Ascending", delegate { ClearSorting(); column.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending; }));
                menu.Items.Add(new DevExpress.Utils.Menu.DXMenuItem("Sort Descending", delegate { ClearSorting(); column.SortOrder = DevExpress.Data.ColumnSortOrder.Descending; }));
                menu.Items.Add(new DevExpress.Utils.Menu.DXMenuItem(column.GroupIndex >= 0 ? "UnGroup" : "Group By This Column", delegate { column.GroupIndex = column.GroupIndex >= 0 ? -1 : GroupedColumns().Count; }));
                menu.Items.Add(new DevExpress.Utils.Menu.DXMenuItem("Column Chooser", delegate { ColumnsCustomization(); }));
                GridMenuEventArgs a = new GridMenuEventArgs(new GridHitInfo { HitTest = GridHitTest.Column, Column = column }, menu);
                OnShowGridMenu(a);
                if (a.Allow) menu.ShowPopup(grid, grid.PointToClient(Cursor.Position));
            };
            grid.RowPostPaint += delegate (object s, DataGridViewRowPostPaintEventArgs e)
            {
                List<GridColumn> g = GroupedColumns();
                if (grid.MainView != this || g.Count == 0 || !IsFirstOfGroup(e.RowIndex, g)) return;
                int n = 1;
                while (e.RowIndex + n < grid.Rows.Count && !IsFirstOfGroup(e.RowIndex + n, g)) n++;
                // The band shows only the grouped values and the row count; GroupSummary items are
                // not shown, as DevExpress shows them in the group row.
                Rectangle band = new Rectangle(e.RowBounds.X, e.RowBounds.Y, e.RowBounds.Width, GroupBand);
                e.Graphics.FillRectangle(SystemBrushes.ControlLight, band);
                List<string> parts = new List<string>();
                foreach (GridColumn c in g) parts.Add((string.IsNullOrEmpty(c.Caption) ? c.FieldName : c.Caption) + ": " + Convert.ToString(GetRowCellValue(e.RowIndex, c)));
                e.Graphics.DrawString(string.Join(", ", parts) + " (" + n + (n == 1 ? " item)" : " items)"), grid.Font, SystemBrushes.ControlText, band.X + 4, band.Y + 3);
            };
            // A check box's click is posted to its row at once, as the grid's check editor does:
            // the click only ticks the box being edited, so its edit is committed here.
            grid.CellContentClick += delegate
            {
                if (grid.MainView == this && grid.IsCurrentCellInEditMode && grid.CurrentCell is DataGridViewCheckBoxCell) grid.CommitEdit(DataGridViewDataErrorContexts.Commit);
            };
            grid.CellValueChanged += delegate (object s, DataGridViewCellEventArgs e)
            {
                if (grid.MainView != this || e.RowIndex < 0 || e.ColumnIndex < 0 || !(grid.Rows[e.RowIndex].Cells[e.ColumnIndex] is DataGridViewCheckBoxCell)) return;
                DataRowView drv = grid.Rows[e.RowIndex].DataBoundItem as DataRowView;
                if (drv != null) drv.EndEdit();
            };
            grid.CellValidating += delegate (object s, DataGridViewCellValidatingEventArgs e)
            {
                if (grid.MainView != this || ValidatingEditor == null) return;
                DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs a =
                    new DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs(e.FormattedValue);
                ValidatingEditor(this, a);
                // Only Valid is read back, so a handler cannot change the posted value or show an
                // error text, as it can in DevExpress.
                e.Cancel = !a.Valid;
            };
        }

        private const int GroupBand = 20;
        private bool bandsShown;

        private bool IsFirstOfGroup(int row, List<GridColumn> g)
        {
            if (row <= 0) return true;
            foreach (GridColumn c in g)
                if (!Equals(GetRowCellValue(row, c), GetRowCellValue(row - 1, c))) return true;
            return false;
        }

        /// <summary>Gives the first row of each group room for its band (again after the rows are filtered).</summary>
        private void LayoutGroupRows()
        {
            GridControl grid = GridControl;
            if (grid == null || grid.MainView != this) return;
            List<GridColumn> g = GroupedColumns();
            if (g.Count == 0 && !bandsShown) return;   // rows of a view never grouped keep their heights
            bandsShown = g.Count > 0;
            foreach (DataGridViewRow r in grid.Rows)
            {
                bool first = g.Count > 0 && IsFirstOfGroup(r.Index, g);
                // a style of the row's own (Mono's rows share their template's style object)
                r.DefaultCellStyle = new DataGridViewCellStyle(r.DefaultCellStyle) { Padding = new Padding(0, first ? GroupBand : 0, 0, 0) };
                r.Height = grid.RowTemplate.Height + (first ? GroupBand : 0);
            }
        }

        protected internal override void SyncWithGrid() { base.SyncWithGrid(); LayoutGroupRows(); }

        protected internal override void ApplyGrouping() { base.ApplyGrouping(); LayoutGroupRows(); OnEndGrouping(); }

        public void SetRowCellValue(int rowHandle, string fieldName, object value)
        {
            DataRow row = GetDataRow(rowHandle);
            if (row != null)
                row[fieldName] = value ?? DBNull.Value;
            else if (GridControl != null && rowHandle >= 0 && rowHandle < GridControl.Rows.Count)
                GridControl.Rows[rowHandle].Cells[fieldName].Value = value;
        }

        public void SetRowCellValue(int rowHandle, GridColumn column, object value)
        {
            SetRowCellValue(rowHandle, column.FieldName, value);
        }

        /// <summary>Lets the user show or hide columns, as the column chooser does.</summary>
        public void ShowCustomization() { ColumnsCustomization(); }

        public GridHitInfo CalcHitInfo(Point pt)
        {
            GridHitInfo hi = new GridHitInfo();
            if (GridControl == null) return hi;
            DataGridView.HitTestInfo h = GridControl.HitTest(pt.X, pt.Y);
            if (h.ColumnIndex >= 0) hi.Column = ColumnOf(GridControl.Columns[h.ColumnIndex]);
            if (h.Type == DataGridViewHitTestType.ColumnHeader) hi.HitTest = GridHitTest.Column;
            else if (h.Type == DataGridViewHitTestType.Cell) { hi.HitTest = GridHitTest.RowCell; hi.RowHandle = h.RowIndex; }
            else if (h.Type == DataGridViewHitTestType.RowHeader) { hi.HitTest = GridHitTest.Row; hi.RowHandle = h.RowIndex; }
            return hi;
        }

        private GridColumn ColumnOf(DataGridViewColumn dc)
        {
            return Columns.ColumnByFieldName(string.IsNullOrEmpty(dc.DataPropertyName) ? dc.Name : dc.DataPropertyName);
        }

        /// <summary>Shows a column chooser: ticking a column shows it, unticking hides it.</summary>
        public void ColumnsCustomization()
        {
            // A new modeless check list of every column opens on each call, not DevExpress's
            // Customization Form of hidden columns to drag back.
            Form f = new Form { Text = "Customization", Width = 220, Height = 300, FormBorderStyle = FormBorderStyle.SizableToolWindow };
            CheckedListBox list = new CheckedListBox { Dock = DockStyle.Fill, CheckOnClick = true };
            foreach (GridColumn c in Columns) list.Items.Add(new ColumnItem(c), c.Visible);
            list.ItemCheck += (s, e) => ((ColumnItem)list.Items[e.Index]).Column.Visible = e.NewValue == CheckState.Checked;
            f.Controls.Add(list);
            f.Show(GridControl == null ? null : GridControl.FindForm());
        }

        private class ColumnItem
        {
            public ColumnItem(GridColumn c) { Column = c; }
            public GridColumn Column;
            public override string ToString() { return string.IsNullOrEmpty(Column.Caption) ? Column.FieldName : Column.Caption; }
        }

        /// <summary>Asks for a filter expression (DataView.RowFilter syntax) and applies it.</summary>
        public void ShowFilterEditor()
        {
            DataView dv = DataViewOf();
            if (dv == null) return;
            using (Form f = new Form { Text = "Filter Editor", Width = 400, Height = 110, FormBorderStyle = FormBorderStyle.FixedDialog })
            {
                TextBox box = new TextBox { Dock = DockStyle.Top, Text = dv.RowFilter };
                Button ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Dock = DockStyle.Bottom };
                f.Controls.Add(box); f.Controls.Add(ok); f.AcceptButton = ok;
                if (f.ShowDialog(GridControl.FindForm()) == DialogResult.OK) { dv.RowFilter = box.Text; ActiveFilterString = box.Text; LayoutGroupRows(); }
            }
        }

        /// <summary>Filters the rows on the value of a column's filter entry.</summary>
        protected virtual void ApplyColumnFilter(GridColumn column, FilterItem listBoxItem)
        {
            DataView dv = DataViewOf();
            if (dv == null) return;
            object v = listBoxItem == null ? null : listBoxItem.Value;
            // One entry replaces the whole RowFilter, dropping other columns' and the filter
            // editor's filters, whereas DevExpress combines filters of several columns; a null
            // Value clears all filtering.
            dv.RowFilter = v == null ? "" : "[" + column.FieldName + "] = '" + Convert.ToString(v).Replace("'", "''") + "'";
            ActiveFilterString = dv.RowFilter;
            LayoutGroupRows();
        }

        private DataView DataViewOf()
        {
            if (GridControl == null) return null;
            object s = GridControl.DataSource;
            if (s is BindingSource) s = ((BindingSource)s).List;
            if (s is DataView) return (DataView)s;
            if (s is DataTable) return ((DataTable)s).DefaultView;
            if (s is DataSet && ((DataSet)s).Tables.Count > 0) return ((DataSet)s).Tables[string.IsNullOrEmpty(GridControl.DataMember) ? ((DataSet)s).Tables[0].TableName : GridControl.DataMember].DefaultView;
            return null;
        }

        protected virtual void OnShowFilterPopupListBox(FilterPopupListBoxEventArgs e) { ShowFilterPopupListBox?.Invoke(this, e); }
        protected virtual void OnShowGridMenu(GridMenuEventArgs e) { ShowGridMenu?.Invoke(this, e); }
        protected virtual void OnEndGrouping() { EndGrouping?.Invoke(this, EventArgs.Empty); }

        /// <summary>
        /// These do nothing, GetMasterRowExpanded always gives false and GetDetailView always gives
        /// null, while DevExpress expands and collapses groups and details and returns the open
        /// detail view.
        /// </summary>
        public void ExpandAllGroups() { }
        public void CollapseAllGroups() { }
        public void CollapseAllDetails() { }
        public bool GetMasterRowExpanded(int rowHandle) { return false; }
        public void ExpandMasterRow(int rowHandle) { }
        public BaseView GetDetailView(int rowHandle, int relationIndex) { return null; }
    }
}
