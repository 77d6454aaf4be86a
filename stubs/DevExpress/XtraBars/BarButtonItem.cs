// Stand-in for DevExpress.XtraBars.BarButtonItem (DevExpress.XtraBars): a command item.
namespace DevExpress.XtraBars
{
    public class BarButtonItem : BarItem
    {
        public string Description { get; set; }
        /// <summary>Whether a check-style button is pressed.</summary>
        public bool Down { get; set; }
        public bool BindableChecked { get { return Down; } set { Down = value; } }
    }
}
