// Stand-in for DevExpress.XtraEditors.RadioGroup (DevExpress.XtraEditors): a Panel holding one
// RadioButton per Properties.Items entry, laid out in Properties.Columns columns (0 = all in
// one row); EditValue is the checked item's Value.
using System;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public class RadioGroup : Panel
    {
        private readonly RepositoryItemRadioGroup properties = new RepositoryItemRadioGroup();
        private int selectedIndex = -1;

        public RadioGroup()
        {
            LookAndFeel = new UserLookAndFeel();
            properties.Items.CollectionChanged += delegate { Rebuild(); };
            properties.PropertiesChanged += delegate { EditorAppearance.Apply(this, properties.Appearance); LayoutButtons(); };
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public RepositoryItemRadioGroup Properties { get { return properties; } }
        public UserLookAndFeel LookAndFeel { get; private set; }
        public DevExpress.Utils.AppearanceObject Appearance { get { return properties.Appearance; } }
        public event EventHandler SelectedIndexChanged;
        public event EventHandler EditValueChanged;

        public int SelectedIndex
        {
            get { return selectedIndex; }
            set
            {
                if (value < -1 || value >= properties.Items.Count) throw new ArgumentOutOfRangeException("value");
                if (value == selectedIndex) return;
                selectedIndex = value;
                for (int i = 0; i < Controls.Count; i++) ((RadioButton)Controls[i]).Checked = i == value;
                SelectedIndexChanged?.Invoke(this, EventArgs.Empty);
                EditValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        public object EditValue
        {
            // A value matching no item reads back as null here, whereas DevExpress keeps the
            // EditValue that was set even when no item matches.
            get { return selectedIndex < 0 ? null : properties.Items[selectedIndex].Value; }
            set
            {
                int found = -1;
                for (int i = 0; i < properties.Items.Count; i++)
                    if (Equals(properties.Items[i].Value, value) || (value != null && Convert.ToString(properties.Items[i].Value) == Convert.ToString(value))) { found = i; break; }
                SelectedIndex = found;
            }
        }

        private void Rebuild()
        {
            Controls.Clear();
            for (int i = 0; i < properties.Items.Count; i++)
            {
                int index = i;
                RadioButton rb = new RadioButton { Text = properties.Items[i].Description, Enabled = properties.Items[i].Enabled, AutoSize = true, Checked = i == selectedIndex };
                rb.CheckedChanged += delegate { if (rb.Checked) SelectedIndex = index; };
                Controls.Add(rb);
            }
            if (selectedIndex >= properties.Items.Count) selectedIndex = -1;
            LayoutButtons();
        }

        private void LayoutButtons()
        {
            int n = Controls.Count;
            if (n == 0) return;
            int cols = properties.Columns > 0 ? properties.Columns : n;
            int rows = (n + cols - 1) / cols;
            int w = Math.Max(1, ClientSize.Width / cols), h = Math.Max(1, ClientSize.Height / rows);
            for (int i = 0; i < n; i++)
                Controls[i].SetBounds((i % cols) * w + 2, (i / cols) * h + Math.Max(0, (h - Controls[i].Height) / 2), w - 4, Controls[i].Height);
        }

        protected override void OnResize(EventArgs e)
        {
            base.OnResize(e);
            LayoutButtons();
        }
    }
}
