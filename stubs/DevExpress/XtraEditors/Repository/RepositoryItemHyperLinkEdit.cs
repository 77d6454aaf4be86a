// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit (DevExpress.XtraEditors):
// the settings of a hyperlink cell editor (stored).
using System.Drawing;

namespace DevExpress.XtraEditors.Repository
{
    public class RepositoryItemHyperLinkEdit : RepositoryItemButtonEdit
    {
        public Color LinkColor { get; set; }
        public bool SingleClick { get; set; }
    }
}
