// Stand-in for DevExpress.XtraGrid.Views.Base.BaseView (DevExpress.XtraGrid): a view of the
// rows of the GridControl it belongs to.
using System.ComponentModel;

namespace DevExpress.XtraGrid.Views.Base
{
    public class BaseView : Component, ISupportInitialize
    {
        private GridControl gridControl;

        public GridControl GridControl
        {
            get { return gridControl; }
            set
            {
                gridControl = value;
                OnGridControlChanged();
            }
        }

        protected virtual void OnGridControlChanged() { }

        public string Name { get; set; }

        public void BeginInit() { }

        public void EndInit() { }
    }
}
