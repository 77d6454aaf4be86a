// Stand-in for DevExpress.XtraEditors.SplitterControl (DevExpress.XtraEditors): a Splitter
// with an Appearance whose colours are applied.
using DevExpress.LookAndFeel;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraEditors
{
    public class SplitterControl : System.Windows.Forms.Splitter, System.ComponentModel.ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
        public SplitterControl()
        {
            LookAndFeel = new UserLookAndFeel();
            Appearance = new AppearanceObject();
            Appearance.Changed += delegate { EditorAppearance.Apply(this, Appearance); };
        }

        public AppearanceObject Appearance { get; private set; }
        public UserLookAndFeel LookAndFeel { get; private set; }
        /// <summary>
        /// Only stored, and it hides the Splitter's own BorderStyle; DevExpress draws the chosen
        /// border.
        /// </summary>
        public new BorderStyles BorderStyle { get; set; }
        public System.Windows.Forms.Control SplitGroupPanel { get; set; }
    }
}
