// Stand-in for DevExpress.XtraGrid.GridControl (DevExpress.XtraGrid): a DataGridView that
// shows its DataSource's rows; its MainView (a GridView) reads and writes those rows.
using System.Windows.Forms;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid
{
    public class GridControl : DataGridView
    {
        private BaseView mainView;
        private readonly ViewRepositoryCollection viewCollection = new ViewRepositoryCollection();

        public GridControl()
        {
            AllowUserToAddRows = false;
        }

        public BaseView MainView
        {
            get { return mainView; }
            set
            {
                mainView = value;
                if (value != null) value.GridControl = this;
            }
        }

        public ViewRepositoryCollection ViewCollection { get { return viewCollection; } }

        public ViewRepositoryCollection Views { get { return viewCollection; } }
    }
}
