// Stand-in for DevExpress.XtraEditors.CheckedListBoxControl (DevExpress.XtraEditors): a
// CheckedListBox (a click checks an item) with an Appearance whose colours/font are applied.
using DevExpress.LookAndFeel;
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    public class CheckedListBoxControl : System.Windows.Forms.CheckedListBox
    {
        public CheckedListBoxControl()
        {
            CheckOnClick = true;
            LookAndFeel = new UserLookAndFeel();
            Appearance = new AppearanceObject();
            Appearance.Changed += delegate { EditorAppearance.Apply(this, Appearance); };
        }

        public AppearanceObject Appearance { get; private set; }
        public UserLookAndFeel LookAndFeel { get; private set; }
        public bool HotTrackItems { get; set; }

        public void CheckAll() { for (int i = 0; i < Items.Count; i++) SetItemChecked(i, true); }
        public void UnCheckAll() { for (int i = 0; i < Items.Count; i++) SetItemChecked(i, false); }
    }
}
