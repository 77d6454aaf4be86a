// Stand-in for Syncfusion.Windows.Forms.Tools.AutoLabel (Syncfusion.Tools): a label that can
// follow another control; here a Label, the following settings stored only.
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    public class AutoLabel : Label, System.ComponentModel.ISupportInitialize
    {
        /// <summary>Designer batch initialisation (nothing to defer here).</summary>
        public void BeginInit() { }
        public void EndInit() { }
        public bool Tracking { get; set; }
        public bool ModifyFontStyleByCulture { get; set; }
        public Size BeforeTouchSize { get; set; }
        public Control LabeledControl { get; set; }
        public bool AutoDetect { get; set; }
        public bool SingleLineAutoSize { get; set; }
        public bool EndEllipsis { get; set; }
        public bool ContinuesMarquee { get; set; }
        public bool ResetOnEmptyImageOrText { get; set; }
        public Border3DSide BorderSides { get; set; }
        /// <summary>Where the label stands against its control, and its background style (stored).</summary>
        public AutoLabelLayoutStyle LayoutStyle { get; set; }
        public AutoLabelBackgroundStyle BackgroundStyle { get; } = new AutoLabelBackgroundStyle();
    }
}
