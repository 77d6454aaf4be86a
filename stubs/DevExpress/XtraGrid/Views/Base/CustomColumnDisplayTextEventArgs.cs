// Stand-in for DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs
// (DevExpress.XtraGrid): a cell's value and the text shown for it.
namespace DevExpress.XtraGrid.Views.Base
{
    public class CustomColumnDisplayTextEventArgs : System.EventArgs
    {
        public object Value { get; set; }

        public string DisplayText { get; set; }
    }
}
