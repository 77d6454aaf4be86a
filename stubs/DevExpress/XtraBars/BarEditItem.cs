// Stand-in for DevExpress.XtraBars.BarEditItem (DevExpress.XtraBars): an editor on a bar,
// shown as a text box (or a combo box for a RepositoryItemComboBox).
using System.Windows.Forms;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraBars
{
    public class BarEditItem : BarItem
    {
        public RepositoryItem Edit { get; set; }
        public int EditHeight { get; set; }
        private object editValue;
        public object EditValue
        {
            get { return editValue; }
            set { if (Equals(editValue, value)) return; editValue = value; EditValueChanged?.Invoke(this, System.EventArgs.Empty); }
        }
        public event System.EventHandler EditValueChanged;

        protected internal override ToolStripItem CreateToolStripItem()
        {
            ToolStripControlHost box = Edit is RepositoryItemComboBox
                ? (ToolStripControlHost)new ToolStripComboBox(Name) : new ToolStripTextBox(Name);
            box.ToolTipText = Hint ?? Caption;
            box.TextChanged += delegate { EditValue = box.Text; };
            SetUp(box);
            return box;
        }
    }
}
