// Stand-in for DevExpress.XtraGrid.Columns.GridColumnCollection (DevExpress.XtraGrid): the
// columns of a GridView, read from its grid's columns.
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.XtraGrid.Columns
{
    public class GridColumnCollection : IEnumerable
    {
        private readonly Views.Grid.GridView view;
        internal GridColumnCollection(Views.Grid.GridView view) { this.view = view; }

        private List<GridColumn> Items
        {
            get
            {
                var list = new List<GridColumn>();
                if (view.GridControl != null)
                    foreach (System.Windows.Forms.DataGridViewColumn c in view.GridControl.Columns) list.Add(new GridColumn(c));
                return list;
            }
        }

        public GridColumn this[int index] { get { return Items[index]; } }
        public GridColumn this[string fieldName] { get { return Items.Find(c => c.FieldName == fieldName); } }
        public int Count { get { return Items.Count; } }
        public void Clear() { view.GridControl?.Columns.Clear(); }
        public IEnumerator GetEnumerator() { return Items.GetEnumerator(); }
    }
}
