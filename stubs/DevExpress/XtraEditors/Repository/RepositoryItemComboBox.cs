// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemComboBox (DevExpress.XtraEditors):
// the Properties of a ComboBoxEdit (items, sorting, whether text can be typed, rows shown).
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraEditors.Repository
{
    public class RepositoryItemComboBox : RepositoryItemButtonEdit
    {
        private bool sorted;
        private TextEditStyles textEditStyle;
        private int dropDownRows = 7;

        public RepositoryItemComboBox() { Items = new ComboBoxItemCollection(); }

        public ComboBoxItemCollection Items { get; private set; }
        public bool Sorted { get { return sorted; } set { sorted = value; OnPropertiesChanged(); } }
        public new TextEditStyles TextEditStyle { get { return textEditStyle; } set { textEditStyle = value; OnPropertiesChanged(); } }
        public int DropDownRows { get { return dropDownRows; } set { dropDownRows = value; OnPropertiesChanged(); } }
        public bool ImmediatePopup { get; set; }
        public bool CaseSensitiveSearch { get; set; }
        public bool AutoComplete { get; set; } = true;
        public int PopupWidth { get; set; }
        // Set by the program's combo editors on these Properties (stored).
        public System.Drawing.Color BeforeEnterBackColor { get; set; }
        public System.Drawing.Color BeforeLeaveBackColor { get; set; }
    }
}
