// Stand-in for DevExpress.XtraEditors.GroupControl (DevExpress.XtraEditors): a GroupBox whose
// Text is the caption; ShowCaption hides it.
using System.Drawing;
using DevExpress.LookAndFeel;
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    public class GroupControl : System.Windows.Forms.GroupBox, System.ComponentModel.ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
        private bool showCaption = true;
        private string caption = "";

        public GroupControl()
        {
            LookAndFeel = new UserLookAndFeel();
            Appearance = new AppearanceObject();
            AppearanceCaption = new AppearanceObject();
            Appearance.Changed += delegate { EditorAppearance.Apply(this, Appearance); };
        }

        public AppearanceObject Appearance { get; private set; }
        /// <summary>
        /// AppearanceCaption, FooterAppearance, BorderStyle and CaptionLocation are only kept in
        /// this stub. Nothing reads them, so unlike in DevExpress's GroupControl they don't change
        /// how the group looks.
        /// </summary>
        public AppearanceObject AppearanceCaption { get; private set; }
        public AppearanceObject FooterAppearance { get; } = new AppearanceObject();
        public UserLookAndFeel LookAndFeel { get; private set; }
        public DevExpress.XtraEditors.Controls.BorderStyles BorderStyle { get; set; }
        public Locations CaptionLocation { get; set; }

        public bool ShowCaption
        {
            get { return showCaption; }
            set { showCaption = value; base.Text = value ? caption : ""; }
        }

        public override string Text
        {
            get { return caption; }
            set { caption = value ?? ""; base.Text = showCaption ? caption : ""; }
        }
    }
}
