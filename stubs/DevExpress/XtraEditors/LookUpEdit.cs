// Stand-in for DevExpress.XtraEditors.LookUpEdit (DevExpress.XtraEditors): a drop-down-list
// ComboBox bound to Properties.DataSource, showing DisplayMember; EditValue is the selected
// row's ValueMember value.
using System;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public class LookUpEdit : ComboBox
    {
        private readonly RepositoryItemLookUpEdit properties = new RepositoryItemLookUpEdit();

        public LookUpEdit()
        {
            DropDownStyle = ComboBoxStyle.DropDownList;
            LookAndFeel = new UserLookAndFeel();
            properties.PropertiesChanged += delegate { ApplyProperties(); };
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public RepositoryItemLookUpEdit Properties { get { return properties; } }
        public UserLookAndFeel LookAndFeel { get; private set; }
        public event EventHandler EditValueChanged;
        public string ErrorText { get; set; }

        public virtual object EditValue
        {
            get { return string.IsNullOrEmpty(properties.ValueMember) ? SelectedItem : SelectedValue; }
            set
            {
                if (value == null || value is DBNull) SelectedIndex = -1;
                else if (string.IsNullOrEmpty(properties.ValueMember)) SelectedItem = value;
                else SelectedValue = value;
            }
        }

        /// <summary>The value of field fieldName in the selected row.</summary>
        public object GetColumnValue(string fieldName)
        {
            System.Data.DataRowView row = SelectedItem as System.Data.DataRowView;
            return row == null ? null : row[fieldName];
        }

        protected virtual void ApplyProperties()
        {
            if (!ReferenceEquals(DataSource, properties.DataSource) || DisplayMember != properties.DisplayMember || ValueMember != properties.ValueMember)
            {
                DataSource = null;
                DisplayMember = properties.DisplayMember;
                ValueMember = properties.ValueMember;
                DataSource = properties.DataSource;
                if (properties.DataSource != null) SelectedIndex = -1;
            }
            if (properties.DropDownRows > 0) MaxDropDownItems = properties.DropDownRows;
            EditorAppearance.Apply(this, properties.Appearance);
        }

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            EditValueChanged?.Invoke(this, EventArgs.Empty);
        }
    }
}
