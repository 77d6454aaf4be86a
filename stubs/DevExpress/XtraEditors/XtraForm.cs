// Stand-in for DevExpress.XtraEditors.XtraForm (DevExpress.XtraEditors): a Form with the
// look settings (stored) and an Appearance whose colours/font are applied.
using DevExpress.LookAndFeel;
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    public class XtraForm : System.Windows.Forms.Form
    {
        public XtraForm()
        {
            LookAndFeel = new UserLookAndFeel();
            Appearance = new AppearanceObject();
            Appearance.Changed += delegate { EditorAppearance.Apply(this, Appearance); };
        }

        public AppearanceObject Appearance { get; private set; }
        public UserLookAndFeel LookAndFeel { get; private set; }
        public bool AllowFormSkin { get; set; }
    }
}
