// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit (DevExpress.XtraEditors):
// text-editor properties with editor buttons.
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraEditors.Repository
{
    public class RepositoryItemButtonEdit : RepositoryItemTextEdit
    {
        public RepositoryItemButtonEdit() { Buttons = new EditorButtonCollection(); }

        public EditorButtonCollection Buttons { get; private set; }
        public TextEditStyles TextEditStyle { get; set; }
        public event ButtonPressedEventHandler ButtonClick;

        /// <summary>Raises ButtonClick for button (what a click on it does).</summary>
        public void RaiseButtonClick(ButtonPressedEventArgs e) { ButtonClick?.Invoke(this, e); }
    }
}
