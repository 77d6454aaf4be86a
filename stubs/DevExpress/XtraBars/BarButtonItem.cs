// Stand-in for DevExpress.XtraBars.BarButtonItem (DevExpress.XtraBars): a command item.
namespace DevExpress.XtraBars
{
    public class BarButtonItem : BarItem
    {
        public System.Drawing.Size Size { get; set; }
        /// <summary>
        /// A click never toggles Down here, unlike DevExpress Check-style buttons.
        /// </summary>
        public BarButtonStyle ButtonStyle { get; set; }
        public bool Down { get; set; }
        public string Description { get; set; }
        public int GroupIndex { get; set; }
        public bool ActAsDropDown { get; set; }
        public bool BindableChecked { get { return Down; } set { Down = value; } }
    }
}
