// Stand-in for DevExpress.XtraBars.Ribbon.RibbonPageCategory (DevExpress.XtraBars.Ribbon): a
// coloured set of contextual pages; stored.
using System.Drawing;

namespace DevExpress.XtraBars.Ribbon
{
    public class RibbonPageCategory : System.ComponentModel.Component
    {
        public RibbonPageCategory() { }
        public RibbonPageCategory(string text, Color color) { Text = text; Color = color; }
        public string Name { get; set; }
        public string Text { get; set; }
        public Color Color { get; set; }
        public bool Visible { get; set; } = true;
    }
}
