// Stand-in for DevExpress.XtraEditors.FilterControl (DevExpress.XtraEditors): the filter
// editor panel; only its look settings are used (stored).
using DevExpress.LookAndFeel;

namespace DevExpress.XtraEditors
{
    public class FilterControl : System.Windows.Forms.Panel
    {
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public bool ShowGroupCommandsIcon { get; set; }
        public bool ShowOperandTypeIcon { get; set; }
    }
}
