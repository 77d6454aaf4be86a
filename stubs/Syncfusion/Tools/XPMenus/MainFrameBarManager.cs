// Stand-in for Syncfusion.Windows.Forms.Tools.XPMenus.MainFrameBarManager (Syncfusion.Tools):
// the menu/toolbar manager of a form; holds its settings, and once the form is set draws each of
// its bars as a tool strip along the form's top when the form loads (an item's button clicks the
// item; a drop-down item drops its items down). The main window's menus are built by the
// DevExpress BarManager stand-in.
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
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

        /// <summary>The form the bars belong to; its bars are drawn on it when it loads.</summary>
        public Form Form
        {
            get { return form; }
            set
            {
                form = value;
                if (value != null) value.Load += delegate { foreach (Bar bar in Bars) value.Controls.Add(ToolStripOf(bar)); };
            }
        }

        private static ToolStrip ToolStripOf(Bar bar)
        {
            ToolStrip strip = new ToolStrip { Name = bar.BarName, Dock = DockStyle.Top, GripStyle = ToolStripGripStyle.Hidden };
            foreach (BarItem item in bar.Items) strip.Items.Add(ButtonOf(item));
            return strip;
        }

        private static ToolStripItem ButtonOf(BarItem item)
        {
            ParentBarItem parent = item as ParentBarItem;
            ToolStripItem button = parent == null ? (ToolStripItem)new ToolStripButton(item.Text) : new ToolStripDropDownButton(item.Text);
            button.Enabled = item.Enabled;
            button.ToolTipText = item.ToolTipText;
            if (parent == null) button.Click += delegate { item.PerformClick(); };
            else foreach (BarItem sub in parent.Items.OfType<BarItem>()) ((ToolStripDropDownButton)button).DropDownItems.Add(sub.Text, null, delegate { sub.PerformClick(); });
            return button;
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
