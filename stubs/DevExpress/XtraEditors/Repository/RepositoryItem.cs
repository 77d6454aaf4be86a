// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItem (DevExpress.XtraEditors): the
// settings object behind an editor's Properties; PropertiesChanged lets the editor apply them.
using System;
using System.ComponentModel;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraEditors.Repository
{
    public class RepositoryItem : Component, ISupportInitialize
    {
        private bool readOnly;

        public RepositoryItem()
        {
            Appearance = new AppearanceObject();
            Appearance.Changed += delegate { OnPropertiesChanged(); };
            // Only Appearance raises PropertiesChanged; these four are just stored here, while
            // DevExpress paints with each in its own state: focused, disabled, read-only or in the
            // drop-down.
            AppearanceFocused = new AppearanceObject();
            AppearanceDisabled = new AppearanceObject();
            AppearanceReadOnly = new AppearanceObject();
            AppearanceDropDown = new AppearanceObject();
        }

        public event EventHandler PropertiesChanged;

        public AppearanceObject Appearance { get; private set; }
        public AppearanceObject AppearanceFocused { get; private set; }
        public AppearanceObject AppearanceDisabled { get; private set; }
        public AppearanceObject AppearanceReadOnly { get; private set; }
        public AppearanceObject AppearanceDropDown { get; private set; }
        public bool ReadOnly { get { return readOnly; } set { readOnly = value; OnPropertiesChanged(); } }
        public bool AutoHeight { get; set; } = true;
        public bool AllowFocused { get; set; } = true;
        public BorderStyles BorderStyle { get; set; }
        public string AccessibleName { get; set; }
        public string AccessibleDescription { get; set; }
        public string Name { get; set; }
        public object Tag { get; set; }
        public DevExpress.XtraEditors.DXErrorProvider.ErrorIconType InvalidValueIconType { get; set; }

        public void BeginInit() { }
        public void EndInit() { OnPropertiesChanged(); }

        protected internal void OnPropertiesChanged()
        {
            PropertiesChanged?.Invoke(this, EventArgs.Empty);
        }
    }
}
