// Stand-in for DevExpress.XtraEditors.NavigatorButton (DevExpress.XtraEditors): one button of a
// record navigator; whether it shows.
namespace DevExpress.XtraEditors
{
    public class NavigatorButton
    {
        public bool Visible { get; set; } = true;
        public bool Enabled { get; set; } = true;
    }
}
