// Stand-in for DevExpress.XtraEditors.DateEdit (DevExpress.XtraEditors): a DateTimePicker;
// EditValue and DateTime are its Value, an edit mask in Properties becomes its custom format.
using System;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public class DateEdit : DateTimePicker, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }

        private readonly RepositoryItemDateEdit properties = new RepositoryItemDateEdit();

        public DateEdit()
        {
            LookAndFeel = new UserLookAndFeel();
            properties.PropertiesChanged += delegate { ApplyProperties(); };
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public RepositoryItemDateEdit Properties { get { return properties; } }
        public UserLookAndFeel LookAndFeel { get; private set; }
        /// <summary>The editor's appearance (its Properties.Appearance).</summary>
        public DevExpress.Utils.AppearanceObject Appearance { get { return Properties.Appearance; } }
        public event EventHandler EditValueChanged;
        public string ErrorText { get; set; }

        public DateTime DateTime { get { return Value; } set { Value = value; } }

        /// <summary>
        /// Setting null, DBNull or an unparsable string leaves the shown date unchanged, and the
        /// getter always gives a DateTime. DevExpress's DateEdit instead takes null as an empty
        /// editor and gives null back.
        /// </summary>
        public virtual object EditValue
        {
            get { return Value; }
            // an out-of-range date (DateTime.MinValue: no date) shows the nearest allowed date
            set { if (value is DateTime) Value = new DateTime(Math.Min(Math.Max(((DateTime)value).Ticks, MinDate.Ticks), MaxDate.Ticks)); else if (value is string && System.DateTime.TryParse((string)value, out DateTime d)) Value = d; }
        }

        protected virtual void ApplyProperties()
        {
            string mask = properties.Mask.EditMask;
            if (!string.IsNullOrEmpty(mask) && mask.Length > 1) { Format = DateTimePickerFormat.Custom; CustomFormat = mask; }
            EditorAppearance.Apply(this, properties.Appearance);
        }

        protected override void OnValueChanged(EventArgs e)
        {
            base.OnValueChanged(e);
            EditValueChanged?.Invoke(this, EventArgs.Empty);
        }
    }
}
