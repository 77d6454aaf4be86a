// Stand-in for DevExpress.XtraEditors.CheckEdit (DevExpress.XtraEditors): a CheckBox whose
// Properties.Caption is its text, GlyphAlignment where the box sits, AllowGrayed three-state;
// EditValue is ValueChecked/ValueUnchecked.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public class CheckEdit : CheckBox
    {
        private readonly RepositoryItemCheckEdit properties = new RepositoryItemCheckEdit();

        public CheckEdit()
        {
            LookAndFeel = new UserLookAndFeel();
            properties.PropertiesChanged += delegate { ApplyProperties(); };
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public RepositoryItemCheckEdit Properties { get { return properties; } }
        public UserLookAndFeel LookAndFeel { get; private set; }
        /// <summary>The editor's appearance (its Properties.Appearance).</summary>
        public new DevExpress.Utils.AppearanceObject Appearance { get { return Properties.Appearance; } }
        public event EventHandler EditValueChanged;

        public virtual object EditValue
        {
            get { return CheckState == CheckState.Indeterminate ? properties.ValueGrayed : Checked ? properties.ValueChecked : properties.ValueUnchecked; }
            set
            {
                if (value == null || value is DBNull) CheckState = properties.AllowGrayed ? CheckState.Indeterminate : CheckState.Unchecked;
                else if (Equals(value, properties.ValueChecked)) Checked = true;
                else if (Equals(value, properties.ValueUnchecked)) Checked = false;
                else Checked = Convert.ToBoolean(value);
            }
        }

        protected virtual void ApplyProperties()
        {
            Text = properties.Caption;
            ThreeState = properties.AllowGrayed;
            CheckAlign = properties.GlyphAlignment == HorzAlignment.Far ? ContentAlignment.MiddleRight
                       : properties.GlyphAlignment == HorzAlignment.Center ? ContentAlignment.MiddleCenter : ContentAlignment.MiddleLeft;
            EditorAppearance.Apply(this, properties.Appearance);
        }

        protected override void OnCheckStateChanged(EventArgs e)
        {
            base.OnCheckStateChanged(e);
            EditValueChanged?.Invoke(this, EventArgs.Empty);
        }
    }
}
