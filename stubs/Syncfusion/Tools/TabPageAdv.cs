// Stand-in for Syncfusion.Windows.Forms.Tools.TabPageAdv (Syncfusion.Tools): a Windows Forms
// TabPage; the looks-only properties are stored.
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    public class TabPageAdv : TabPage
    {
        public TabPageAdv() { }
        public TabPageAdv(string text) : base(text) { }

        public Color BaseColor { get; set; }
        public Color BorderColor { get; set; }
        public new Border3DStyle BorderStyle { get; set; }
        public Brush Brush { get; set; }
        public Image Image { get; set; }
        public Size ImageSize { get; set; }
        public Color ImageTransparentColor { get; set; }
        /// <summary>
        /// The library puts a close button on this page's tab, but this stub only keeps the flag.
        /// </summary>
        public bool ShowCloseButton { get; set; }
        public bool ShowToolTip { get; set; }
        /// <summary>The tab's tooltip text (stored).</summary>
        public string ToolTip { get; set; }
        public SizeF TabItemSize { get; set; }
        public bool TabPageAutoScroll { get; set; }
        public bool ThemesEnabled { get; set; }
    }
}
