// Stand-in for Syncfusion.Windows.Forms.Tools.XPMenus.MainFrameBarManager (Syncfusion.Tools):
// the menu/toolbar manager of a main form; holds its settings (the form's menus are built by
// the DevExpress BarManager stand-in).
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools.XPMenus
{
    public class MainFrameBarManager : Component, ISupportInitialize
    {
        public MainFrameBarManager() { }
        public MainFrameBarManager(IContainer container) { container?.Add(this); }

        public bool AlwaysShowFullMenus { get; set; }
        public Image BackImage { get; set; }
        public bool CustomButtonImage { get; set; }
        public bool EnableShortCuts { get; set; }
        public Color ForeColor { get; set; }
        public ImageList ImageList { get; set; }
        public bool MnemonicsEnabled { get; set; }
        public Form ParentForm { get; set; }
        private Form form;

        /// <summary>
        /// The form the bars belong to, and its bars: once the form loads, each bar shows as a tool
        /// strip of its items' texts, a click on one doing the item's Click.
        /// </summary>
        public Form Form
        {
            get { return form; }
            set
            {
                form = value;
                if (value != null) value.Load += (s, e) => ShowBars();
            }
        }

        private void ShowBars()
        {
            foreach (Bar bar in Bars)
            {
                var strip = new ToolStrip { Name = bar.BarName, Dock = DockStyle.Top };
                foreach (BarItem item in bar.Items)
                    if (!(item is ParentBarItem)) strip.Items.Add(item.Text, null, (s, e) => item.PerformClick());
                form.Controls.Add(strip);
            }
        }
        public List<Bar> Bars { get; } = new List<Bar>();
        public PopupMenu PopupMenu { get; set; }
        public bool ShowShortCutInToolTips { get; set; }
        public MainFrameBarManagerStyle Style { get; set; }
        public BarManagerWrapper Wrapper { get; } = new BarManagerWrapper();

        public void BeginInit() { }
        public void EndInit() { }
    }
}
