// Stand-in for DevExpress.XtraGrid.Columns.GridColumn (DevExpress.XtraGrid): a column of a
// view, bound to a data field; its settings are laid over the grid column of that field.
using System;
using System.ComponentModel;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid.Columns
{
    public class GridColumn : Component
    {
        private string caption, fieldName;
        private bool visible = true;
        private int visibleIndex = -1, width, sortIndex = -1;
        private ColumnSortOrder sortOrder;
        private FixedStyle fixedStyle;

        public GridColumn()
        {
            DisplayFormat = new FormatInfo();
            SummaryItem = new GridSummaryItem();
            OptionsColumn = new OptionsColumn();
        }

        public ColumnView View { get; internal set; }
        public string Name { get; set; }
        public string FieldName { get { return fieldName; } set { fieldName = value; Apply(); } }
        public string Caption { get { return caption; } set { caption = value; Apply(); } }
        public string CustomizationCaption { get; set; }
        public string ToolTip { get; set; }
        public bool Visible { get { return visible; } set { visible = value; Apply(); } }
        public int VisibleIndex { get { return visibleIndex; } set { visibleIndex = value; visible = value >= 0; Apply(); } }
        public int Width { get { return width; } set { width = value; Apply(); } }
        public FixedStyle Fixed { get { return fixedStyle; } set { fixedStyle = value; Apply(); } }
        private int groupIndex = -1;
        /// <summary>The column's place among the grouped columns (-1: not grouped); the view regroups.</summary>
        public int GroupIndex { get { return groupIndex; } set { groupIndex = value; if (View != null) View.ApplyGrouping(); } }
        public ColumnFilterMode FilterMode { get; set; }
        public FormatInfo DisplayFormat { get; private set; }
        public GridSummaryItem SummaryItem { get; private set; }
        public OptionsColumn OptionsColumn { get; private set; }
        public AppearanceObject AppearanceCell { get; } = new AppearanceObject();
        public AppearanceObject AppearanceHeader { get; } = new AppearanceObject();
        public RepositoryItem ColumnEdit { get; set; }
        public object Tag { get; set; }
        public UnboundColumnType UnboundType { get; set; }

        public Type ColumnType { get { return View == null ? typeof(object) : View.GetColumnType(fieldName); } }

        public ColumnSortOrder SortOrder
        {
            get { return sortOrder; }
            set
            {
                sortOrder = value;
                if (View == null) return;
                View.SortInfo.Remove(this);
                if (value != ColumnSortOrder.None) View.SortInfo.Add(this, value);
            }
        }

        internal ColumnSortOrder SortOrderCore { set { sortOrder = value; } }

        public int SortIndex
        {
            get { return View == null ? sortIndex : View.SortInfo.IndexOf(this); }
            // Only reorders a column already in the view's sort list: a negative index or an
            // unsorted column leaves sorting as it is, whereas in DevExpress -1 clears the
            // column's sorting and a non-negative index sorts by it.
            set { sortIndex = value; if (View != null) View.SortInfo.Move(this, value); }
        }

        private void Apply() { if (View != null) View.ApplyColumn(this); }
    }
}
