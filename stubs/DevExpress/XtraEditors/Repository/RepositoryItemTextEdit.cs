// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemTextEdit (DevExpress.XtraEditors):
// the Properties of a TextEdit.
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Mask;

namespace DevExpress.XtraEditors.Repository
{
    public class RepositoryItemTextEdit : RepositoryItem
    {
        private int maxLength;
        private CharacterCasing characterCasing;
        private char passwordChar;

        public RepositoryItemTextEdit()
        {
            Mask = new MaskProperties();
            DisplayFormat = new FormatInfo();
            EditFormat = new FormatInfo();
        }

        public int MaxLength { get { return maxLength; } set { maxLength = value; OnPropertiesChanged(); } }
        public CharacterCasing CharacterCasing { get { return characterCasing; } set { characterCasing = value; OnPropertiesChanged(); } }
        public char PasswordChar { get { return passwordChar; } set { passwordChar = value; OnPropertiesChanged(); } }
        public string NullText { get; set; } = "";
        /// <summary>
        /// Changing its settings raises no PropertiesChanged here, whereas DevExpress applies a
        /// changed mask to the editor straight away.
        /// </summary>
        public MaskProperties Mask { get; private set; }
        public FormatInfo DisplayFormat { get; private set; }
        public FormatInfo EditFormat { get; private set; }
        public bool HideSelection { get; set; } = true;
        public bool AllowNullInput { get; set; }
        public int EditValueChangedDelay { get; set; }
    }
}
