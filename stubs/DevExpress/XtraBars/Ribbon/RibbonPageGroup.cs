// Stand-in for DevExpress.XtraBars.Ribbon.RibbonPageGroup (DevExpress.XtraBars.Ribbon): a captioned
// group of a ribbon page; each linked item is a button (sub menus and galleries drop down).
using System.Windows.Forms;

namespace DevExpress.XtraBars.Ribbon
{
    public class RibbonPageGroup : GroupBox
    {
        private readonly FlowLayoutPanel panel = new FlowLayoutPanel { Location = new System.Drawing.Point(3, 16), AutoSize = true, WrapContents = false };

        public RibbonPageGroup()
        {
            AutoSize = true;
            AutoSizeMode = AutoSizeMode.GrowAndShrink;
            Controls.Add(panel);
            ItemLinks = new RibbonPageGroupItemLinkCollection(panel);
        }

        public RibbonPageGroupItemLinkCollection ItemLinks { get; private set; }

        /// <summary>A group with links is as wide as its buttons (and caption); an empty one keeps its size.</summary>
        public override System.Drawing.Size GetPreferredSize(System.Drawing.Size proposedSize)
        {
            if (ItemLinks.Count == 0) return base.GetPreferredSize(proposedSize);
            var p = panel.GetPreferredSize(System.Drawing.Size.Empty);
            return new System.Drawing.Size(System.Math.Max(p.Width + 6, TextRenderer.MeasureText(Text ?? "", Font).Width + 12), p.Height + 19);
        }
        public bool AllowTextClipping { get; set; } = true;
        public bool ShowCaptionButton { get; set; } = true;
    }
}
