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
        /// <summary>The form the bars belong to, and its bars; stored.</summary>
        public Form Form { get; set; }
        public List<Bar> Bars { get; } = new List<Bar>();
        public PopupMenu PopupMenu { get; set; }
        public bool ShowShortCutInToolTips { get; set; }
        public MainFrameBarManagerStyle Style { get; set; }
        public BarManagerWrapper Wrapper { get; } = new BarManagerWrapper();

        public void BeginInit() { }
        public void EndInit() { }
    }
}
