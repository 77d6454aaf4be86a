// Stand-in for DevExpress.XtraEditors.ProgressBarControl (DevExpress.XtraEditors): a ProgressBar
// whose range comes from Properties; Position and EditValue are its value (kept within range).
using System;
using System.ComponentModel;
using DevExpress.LookAndFeel;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public class ProgressBarControl : System.Windows.Forms.ProgressBar, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }

        private readonly RepositoryItemProgressBar properties = new RepositoryItemProgressBar();

        public ProgressBarControl()
        {
            LookAndFeel = new UserLookAndFeel();
            properties.PropertiesChanged += delegate
            {
                Minimum = Math.Min(properties.Minimum, properties.Maximum);
                Maximum = properties.Maximum;
                Step = properties.Step;
                EditorAppearance.Apply(this, properties.Appearance);
            };
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public RepositoryItemProgressBar Properties { get { return properties; } }
        public UserLookAndFeel LookAndFeel { get; private set; }
        public DevExpress.Utils.AppearanceObject Appearance { get { return properties.Appearance; } }

        public int Position
        {
            get { return Value; }
            set { Value = Math.Max(Minimum, Math.Min(Maximum, value)); }
        }

        public object EditValue
        {
            get { return Value; }
            set { Position = value == null || value is DBNull ? Minimum : Convert.ToInt32(value); }
        }

        /// <summary>
        /// Adds Step here, like PerformStep; DevExpress's Increment takes the amount to add as an
        /// argument.
        /// </summary>
        public void Increment() { PerformStep(); }
    }
}
