// Stand-in for DevExpress.XtraEditors.ListBoxControl (DevExpress.XtraEditors): a ListBox with
// an Appearance whose colours/font are applied.
using System;
using DevExpress.LookAndFeel;
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    public class ListBoxControl : System.Windows.Forms.ListBox
    {
        public ListBoxControl()
        {
            LookAndFeel = new UserLookAndFeel();
            Appearance = new AppearanceObject();
            Appearance.Changed += delegate { EditorAppearance.Apply(this, Appearance); };
        }

        public AppearanceObject Appearance { get; private set; }
        public UserLookAndFeel LookAndFeel { get; private set; }
        /// <summary>
        /// Stored only; in DevExpress, true highlights the item under the mouse.
        /// </summary>
        public bool HotTrackItems { get; set; }
    }
}
