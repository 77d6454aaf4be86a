// Stand-in for DevExpress.XtraEditors.SpinEdit (DevExpress.XtraEditors): a NumericUpDown whose
// Properties give its range (MinValue = MaxValue = 0 means no limit), step and whether
// fractions are allowed; EditValue is its Value.
using System;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public class SpinEdit : NumericUpDown
    {
        private readonly RepositoryItemSpinEdit properties = new RepositoryItemSpinEdit();

        public SpinEdit()
        {
            Minimum = decimal.MinValue;
            Maximum = decimal.MaxValue;
            DecimalPlaces = 2;
            LookAndFeel = new UserLookAndFeel();
            properties.PropertiesChanged += delegate { ApplyProperties(); };
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public RepositoryItemSpinEdit Properties { get { return properties; } }
        public UserLookAndFeel LookAndFeel { get; private set; }
        /// <summary>The editor's appearance (its Properties.Appearance).</summary>
        public DevExpress.Utils.AppearanceObject Appearance { get { return Properties.Appearance; } }
        public event EventHandler EditValueChanged;

        public virtual object EditValue
        {
            get { return Value; }
            // A null or DBNull edit value becomes 0 here, whereas a DevExpress SpinEdit keeps null
            // and shows an empty box.
            set { Value = value == null || value is DBNull ? 0 : Convert.ToDecimal(value); }
        }

        protected virtual void ApplyProperties()
        {
            bool limited = properties.MinValue != 0 || properties.MaxValue != 0;
            Minimum = limited ? properties.MinValue : decimal.MinValue;
            Maximum = limited ? properties.MaxValue : decimal.MaxValue;
            Increment = properties.Increment;
            DecimalPlaces = properties.IsFloatValue ? 2 : 0;
            ReadOnly = properties.ReadOnly;
            EditorAppearance.Apply(this, properties.Appearance);
        }

        protected override void OnValueChanged(EventArgs e)
        {
            base.OnValueChanged(e);
            EditValueChanged?.Invoke(this, EventArgs.Empty);
        }
    }
}
