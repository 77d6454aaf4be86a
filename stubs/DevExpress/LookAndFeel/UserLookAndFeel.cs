// Stand-in for DevExpress.LookAndFeel.UserLookAndFeel (DevExpress.Utils): the look settings
// of a control; look-only, so only stored.
namespace DevExpress.LookAndFeel
{
    public class UserLookAndFeel : System.ComponentModel.ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
        public static UserLookAndFeel Default { get; } = new UserLookAndFeel();
        public bool UseWindowsXPTheme { get; set; }
        public bool UseDefaultLookAndFeel { get; set; } = true;
        public LookAndFeelStyle Style { get; set; } = LookAndFeelStyle.Skin;
        public string SkinName { get; set; } = "";
        public void SetSkinStyle(string skinName) { SkinName = skinName; Style = LookAndFeelStyle.Skin; }
    }
}
