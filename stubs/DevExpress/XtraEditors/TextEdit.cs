// Stand-in for DevExpress.XtraEditors.TextEdit (DevExpress.XtraEditors): a TextBox whose
// Properties (MaxLength, ReadOnly, CharacterCasing, PasswordChar, Appearance alignment and
// colours) are applied to it; EditValue is its text.
using System;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public class TextEdit : TextBox, ISupportInitialize
    {
        private readonly RepositoryItemTextEdit properties;

        public TextEdit() : this(new RepositoryItemTextEdit()) { }

        protected TextEdit(RepositoryItemTextEdit properties)
        {
            this.properties = properties;
            LookAndFeel = new UserLookAndFeel();
            properties.PropertiesChanged += delegate { ApplyProperties(); };
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public RepositoryItemTextEdit Properties { get { return properties; } }
        public UserLookAndFeel LookAndFeel { get; private set; }
        /// <summary>The editor's appearance (its Properties.Appearance).</summary>
        public DevExpress.Utils.AppearanceObject Appearance { get { return Properties.Appearance; } }
        public event EventHandler EditValueChanged;
        /// <summary>
        /// Only stored here: no error icon appears, unlike a DevExpress editor, which marks itself
        /// when ErrorText is set.
        /// </summary>
        public string ErrorText { get; set; }
        public bool IsModified { get { return Modified; } set { Modified = value; } }
        public void BeginInit() { }
        public void EndInit() { }

        public virtual object EditValue
        {
            get { return Text; }
            // Null and DBNull become an empty text, and reading gives back Text; a DevExpress
            // TextEdit keeps the null it was given.
            set { Text = value == null || value is DBNull ? "" : value.ToString(); }
        }

        protected virtual void ApplyProperties()
        {
            MaxLength = properties.MaxLength > 0 ? properties.MaxLength : 32767;
            ReadOnly = properties.ReadOnly;
            CharacterCasing = properties.CharacterCasing;
            PasswordChar = properties.PasswordChar;
            TextAlign = EditorAppearance.ToHorizontal(properties.Appearance.TextOptions.HAlignment);
            EditorAppearance.Apply(this, properties.Appearance);
        }

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            EditValueChanged?.Invoke(this, EventArgs.Empty);
        }
    }
}
