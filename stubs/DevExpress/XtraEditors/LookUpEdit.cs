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
        private object editValue;
        private object boundSource;
        private string boundDisplay = "", boundValue = "";

        public LookUpEdit()
        {
            DropDownStyle = ComboBoxStyle.DropDownList;
            LookAndFeel = new UserLookAndFeel();
            properties.PropertiesChanged += delegate { ApplyProperties(); };
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public RepositoryItemLookUpEdit Properties { get { return properties; } }
        public UserLookAndFeel LookAndFeel { get; private set; }
        /// <summary>The editor's appearance (its Properties.Appearance).</summary>
        public DevExpress.Utils.AppearanceObject Appearance { get { return Properties.Appearance; } }
        public event EventHandler EditValueChanged;
        public string ErrorText { get; set; }

        /// <summary>The index of the selected row (SelectedIndex).</summary>
        public int ItemIndex { get { return SelectedIndex; } set { SelectedIndex = value; } }

        /// <summary>
        /// The list drops down only in a box that has the focus: Mono draws a list opened while
        /// its form is still loading (binding the list picks its first row, whose change handler
        /// may open it) over the form until the next click.
        /// </summary>
        public new bool DroppedDown
        {
            get { return base.DroppedDown; }
            set { if (!value || ContainsFocus) base.DroppedDown = value; }
        }

        /// <summary>Enter moves the focus to the next control.</summary>
        public bool EnterMoveNextControl { get; set; }

        private string typedText = "";
        private bool typing;

        /// <summary>
        /// A name typed picks the first row whose text begins with the letters typed so far (the
        /// editor's incremental search); Backspace takes the last letter back. Another choice, or
        /// leaving the box, starts a new search; a letter no name goes on with starts one.
        /// </summary>
        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            if (DropDownStyle != ComboBoxStyle.DropDownList || (char.IsControl(e.KeyChar) && e.KeyChar != '\b')) { base.OnKeyPress(e); return; }
            e.Handled = true;
            if (e.KeyChar == '\b') typedText = typedText.Length == 0 ? "" : typedText.Remove(typedText.Length - 1);
            else if (FindString(typedText + e.KeyChar) >= 0) typedText += e.KeyChar;
            else if (FindString(e.KeyChar.ToString()) >= 0) typedText = e.KeyChar.ToString();
            int i = typedText.Length == 0 ? -1 : FindString(typedText);
            if (i >= 0 && i != SelectedIndex)
            {
                typing = true;
                try { SelectedIndex = i; } finally { typing = false; }
            }
        }

        protected override void OnLeave(EventArgs e)
        {
            typedText = "";
            base.OnLeave(e);
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            if (EnterMoveNextControl && e.KeyCode == Keys.Enter && !e.Handled && Parent != null)
            {
                Parent.SelectNextControl(this, !e.Shift, true, true, true);
                e.Handled = true;
            }
        }

        /// <summary>
        /// The selected row's ValueMember value; a value not (yet) in the list is kept and given
        /// back, as the editor keeps its value apart from its list.
        /// </summary>
        public virtual object EditValue
        {
            get
            {
                if (SelectedIndex < 0) return editValue;
                return string.IsNullOrEmpty(ValueMember) ? SelectedItem : SelectedValue;
            }
            set
            {
                editValue = value;
                if (value == null || value is DBNull) SelectedIndex = -1;
                else if (string.IsNullOrEmpty(ValueMember)) SelectedItem = value;
                else SelectedValue = value;
                if (SelectedIndex < 0) EditValueChanged?.Invoke(this, EventArgs.Empty);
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
            // Rebound only when the Properties' own data settings changed, so a list bound
            // directly through DataSource stays.
            if (!ReferenceEquals(boundSource, properties.DataSource) || boundDisplay != properties.DisplayMember || boundValue != properties.ValueMember)
            {
                boundSource = properties.DataSource;
                boundDisplay = properties.DisplayMember;
                boundValue = properties.ValueMember;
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
            if (!typing) typedText = "";
            base.OnSelectedIndexChanged(e);
            EditValueChanged?.Invoke(this, EventArgs.Empty);
        }
    }
}
