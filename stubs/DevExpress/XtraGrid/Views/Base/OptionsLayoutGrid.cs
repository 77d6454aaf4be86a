// Stand-in for DevExpress.XtraGrid.OptionsLayoutGrid (DevExpress.XtraGrid): what a saved
// layout keeps; stored.
namespace DevExpress.XtraGrid.Views.Base
{
    public class OptionsLayoutGrid
    {
        public bool StoreAppearance { get; set; }
        public bool StoreLayout { get; set; } = true;
        public bool StoreVisualOptions { get; set; } = true;
        public bool StoreAllOptions { get; set; }
    }
}
