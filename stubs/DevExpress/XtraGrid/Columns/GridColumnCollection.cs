// Stand-in for DevExpress.XtraGrid.Columns.GridColumnCollection (DevExpress.XtraGrid): the
// columns of a view, found by position or field name.
using System.Collections.Generic;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid.Columns
{
    public class GridColumnCollection : List<GridColumn>
    {
        private readonly ColumnView view;

        public GridColumnCollection(ColumnView view) { this.view = view; }

        public GridColumn this[string fieldName] { get { return ColumnByFieldName(fieldName); } }

        public new void Add(GridColumn column)
        {
            column.View = view;
            base.Add(column);
            if (view != null) view.ApplyColumn(column);
        }

        public GridColumn AddField(string fieldName)
        {
            // A GridColumn starts visible, so the added column shows here, while DevExpress
            // AddField adds a hidden column.
            GridColumn c = new GridColumn();
            c.FieldName = fieldName;
            Add(c);
            return c;
        }

        public void AddRange(GridColumn[] columns) { foreach (GridColumn c in columns) Add(c); }

        public new void Clear()
        {
            foreach (GridColumn c in this) c.View = null;
            base.Clear();
            if (view != null) view.SortInfo.ClearCore();
        }

        public GridColumn ColumnByFieldName(string fieldName) { return Find(c => c.FieldName == fieldName); }
        public GridColumn ColumnByName(string name) { return Find(c => c.Name == name); }
    }
}
