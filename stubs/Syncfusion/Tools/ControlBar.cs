// Stand-in for Syncfusion.Windows.Forms.Tools.ControlBar (Syncfusion.Tools): a docked side bar
// with a caption strip above its contents.
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    public class ControlBar : Panel
    {
        public ControlBar()
        {
            SizeInfo = new ControlBarSizeInfo(this);
            Padding = new Padding(0, SizeInfo.CaptionHeight, 0, 0);
        }

        public ControlBarPane ParentBarPane { get; } = new ControlBarPane();
        public ControlBarSizeInfo SizeInfo { get; private set; }
        public Padding ControlsSpacing { get; set; }

        protected override void OnTextChanged(System.EventArgs e) { base.OnTextChanged(e); Invalidate(); }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var caption = new Rectangle(0, 0, Width, SizeInfo.CaptionHeight);
            e.Graphics.FillRectangle(SystemBrushes.ActiveCaption, caption);
            TextRenderer.DrawText(e.Graphics, Text, Font, caption, SystemColors.ActiveCaptionText, TextFormatFlags.VerticalCenter | TextFormatFlags.Left);
        }

        internal void CaptionChanged() { Padding = new Padding(0, SizeInfo.CaptionHeight, 0, 0); Invalidate(); }
    }
}
