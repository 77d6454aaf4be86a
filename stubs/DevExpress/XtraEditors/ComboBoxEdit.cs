// Stand-in for DevExpress.XtraEditors.ComboBoxEdit (DevExpress.XtraEditors): a ComboBox whose
// Properties.Items are its own items; Sorted, TextEditStyle (typing allowed or not) and
// DropDownRows are applied; EditValue is the selected item or the typed text.
using System;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public class ComboBoxEdit : ComboBox
    {
        private readonly RepositoryItemComboBox properties;

        public ComboBoxEdit() : this(new RepositoryItemComboBox()) { }

        protected ComboBoxEdit(RepositoryItemComboBox properties)
        {
            this.properties = properties;
            LookAndFeel = new UserLookAndFeel();
            properties.Items.Bind(base.Items);
            properties.PropertiesChanged += delegate { ApplyProperties(); };
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public RepositoryItemComboBox Properties { get { return properties; } }
        public UserLookAndFeel LookAndFeel { get; private set; }
        /// <summary>The editor's appearance (its Properties.Appearance).</summary>
        public DevExpress.Utils.AppearanceObject Appearance { get { return Properties.Appearance; } }
        public event EventHandler EditValueChanged;
        public string ErrorText { get; set; }

        public virtual object EditValue
        {
            get { return SelectedIndex >= 0 ? SelectedItem : (object)Text; }
            set
            {
                int i = value == null || value is DBNull ? -1 : base.Items.IndexOf(value);
                SelectedIndex = i;
                if (i < 0 && DropDownStyle != ComboBoxStyle.DropDownList)
                    Text = value == null || value is DBNull ? "" : value.ToString();
            }
        }

        public void ShowPopup() { DroppedDown = true; }
        public void ClosePopup() { DroppedDown = false; }

        protected virtual void ApplyProperties()
        {
            Sorted = properties.Sorted;
            DropDownStyle = properties.TextEditStyle == TextEditStyles.Standard ? ComboBoxStyle.DropDown : ComboBoxStyle.DropDownList;
            if (properties.DropDownRows > 0) MaxDropDownItems = properties.DropDownRows;
            if (properties.MaxLength > 0) MaxLength = properties.MaxLength;
            EditorAppearance.Apply(this, properties.Appearance);
        }

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            EditValueChanged?.Invoke(this, EventArgs.Empty);
        }

        protected override void OnTextUpdate(EventArgs e)
        {
            base.OnTextUpdate(e);
            EditValueChanged?.Invoke(this, EventArgs.Empty);
        }
    }
}
