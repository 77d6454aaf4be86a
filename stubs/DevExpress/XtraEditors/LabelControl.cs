// Stand-in for DevExpress.XtraEditors.LabelControl (DevExpress.XtraEditors): a Label whose
// Appearance colours, font and text alignment are applied; AutoSizeMode None turns AutoSize off.
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    public class LabelControl : System.Windows.Forms.Label
    {
        private LabelAutoSizeMode autoSizeMode;

        public LabelControl()
        {
            AutoSize = true;
            Appearance = new AppearanceObject();
            Appearance.Changed += delegate
            {
                EditorAppearance.Apply(this, Appearance);
                TextAlign = EditorAppearance.ToContent(Appearance.TextOptions.HAlignment, Appearance.TextOptions.VAlignment);
            };
        }

        public AppearanceObject Appearance { get; private set; }
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
        public LabelAutoSizeMode AutoSizeMode
        {
            get { return autoSizeMode; }
            // Horizontal and Vertical both just set AutoSize here; in DevExpress, Vertical keeps
            // the width fixed and wraps the text to grow in height.
            set { autoSizeMode = value; AutoSize = value != LabelAutoSizeMode.None; }
        }
        public LineLocation LineLocation { get; set; }
        public bool LineVisible { get; set; }
        public System.Windows.Forms.Orientation LineOrientation { get; set; }
        public bool ShowLineShadow { get; set; }
        public bool AllowHtmlString { get; set; }
        public System.Drawing.Drawing2D.DashStyle LineStyle { get; set; }
        public System.Drawing.Color LineColor { get; set; }
        public System.Windows.Forms.Padding ImagePadding { get; set; }
    }
}
