// Stand-in for DevExpress.XtraPrinting.Preview.PreviewBar (DevExpress.XtraPrinting): a toolbar
// of a print preview; Items.Add puts an item on it.
namespace DevExpress.XtraPrinting.Preview
{
    public class PreviewBar : DevExpress.XtraBars.Bar
    {
        public PreviewBar()
        {
            Items = new PreviewBarItems(this);
        }

        public PreviewBarItems Items { get; private set; }
    }
}
