// Stand-in for DevExpress.XtraGrid.Columns.GridColumnCollection (DevExpress.XtraGrid): the
// columns of a GridView, by position or by field name (Nothing when there is none).
using System.Windows.Forms;

namespace DevExpress.XtraGrid.Columns
{
    public class GridColumnCollection
    {
        private readonly Views.Grid.GridView view;

        internal GridColumnCollection(Views.Grid.GridView view)
        {
            this.view = view;
        }

        private DataGridViewColumnCollection Columns
        {
            get { return view.GridControl == null ? null : view.GridControl.Columns; }
        }

        public int Count
        {
            get { return Columns == null ? 0 : Columns.Count; }
        }

        public GridColumn this[int index]
        {
            get { return new GridColumn(Columns[index]); }
        }

        public GridColumn this[string fieldName]
        {
            get
            {
                if (Columns == null) return null;
                foreach (DataGridViewColumn c in Columns)
                    if (c.DataPropertyName == fieldName || c.Name == fieldName)
                        return new GridColumn(c);
                return null;
            }
        }

        public void Clear()
        {
            if (Columns != null) Columns.Clear();
        }
    }
}
