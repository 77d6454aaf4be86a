// Stand-in for DevExpress.XtraGrid.Views.Grid.FilterItem (DevExpress.XtraGrid): an entry of a
// column's filter drop-down (text and the value it filters on).
namespace DevExpress.XtraGrid.Views.Grid
{
    public class FilterItem
    {
        public FilterItem(string text, object value) { Text = text; Value = value; }
        public string Text { get; private set; }
        public object Value { get; private set; }
        public override string ToString() { return Text; }
    }
}
