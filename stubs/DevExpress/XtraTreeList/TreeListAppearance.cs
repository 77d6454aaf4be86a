// Stand-in for the TreeList's appearance collection (DevExpress.XtraTreeList): colours (stored).
using System.Drawing;

namespace DevExpress.XtraTreeList
{
    public class TreeListAppearance
    {
        public Color SelectedForeColor { get; set; }
        public DevExpress.Utils.AppearanceObject Empty { get; } = new DevExpress.Utils.AppearanceObject();
    }
}
