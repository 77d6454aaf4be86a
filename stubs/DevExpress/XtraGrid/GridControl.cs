// Stand-in for DevExpress.XtraGrid.GridControl (DevExpress.XtraGrid): a grid that shows its
// DataSource through its MainView; here a DataGridView showing the rows.
using System.Windows.Forms;

namespace DevExpress.XtraGrid
{
    public class GridControl : DataGridView, System.ComponentModel.ISupportInitialize
    {
        private Views.Grid.GridView mainView;

        public GridControl() { EmbeddedNavigator = new Control(); AllowUserToAddRows = false; }

        /// <summary>The view that lays out the rows; it reads its rows from this grid.</summary>
        public Views.Grid.GridView MainView
        {
            get { return mainView; }
            set { mainView = value; if (value != null) value.GridControl = this; }
        }

        public Control EmbeddedNavigator { get; private set; }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
