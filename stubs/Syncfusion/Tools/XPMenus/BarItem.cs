// Stand-in for Syncfusion.Windows.Forms.Tools.XPMenus.BarItem (Syncfusion.Tools): a command
// item with its text and Click event.
using System;
using System.ComponentModel;

namespace Syncfusion.Windows.Forms.Tools.XPMenus
{
    /// <summary>
    /// Settings are only stored values, and PerformClick just raises Click for its handlers.
    /// </summary>
    public class BarItem : BaseItem
    {
        public string Text { get; set; } = "";
        public bool BeginGroup { get; set; }
        public string BarName { get; set; }
        public int ImageIndex { get; set; } = -1;
        public int ImageListIndex { get { return ImageIndex; } set { ImageIndex = value; } }
        public bool Enabled { get; set; } = true;
        public string ToolTipText { get; set; }
        public string ButtonText { get; set; }

        public event EventHandler Click;

        public void PerformClick() { Click?.Invoke(this, EventArgs.Empty); }
    }
}
