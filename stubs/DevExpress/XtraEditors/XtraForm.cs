// Stand-in for DevExpress.XtraEditors.XtraForm (DevExpress.XtraEditors): a plain Form; its
// look-and-feel settings are stored.
using DevExpress.LookAndFeel;

namespace DevExpress.XtraEditors
{
    public class XtraForm : System.Windows.Forms.Form
    {
        public XtraForm()
        {
            LookAndFeel = new UserLookAndFeel();
        }

        public UserLookAndFeel LookAndFeel { get; private set; }
    }
}
