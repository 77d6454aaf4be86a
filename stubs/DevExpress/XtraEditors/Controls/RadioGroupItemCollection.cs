// Stand-in for DevExpress.XtraEditors.Controls.RadioGroupItemCollection (DevExpress.XtraEditors):
// a change is reported so the RadioGroup rebuilds its buttons.
using System;
using System.Collections.ObjectModel;

namespace DevExpress.XtraEditors.Controls
{
    public class RadioGroupItemCollection : Collection<RadioGroupItem>
    {
        public event EventHandler CollectionChanged;

        public void AddRange(object[] items) { foreach (object o in items) Items.Add((RadioGroupItem)o); OnChanged(); }
        public void Add(object value, string description) { Add(new RadioGroupItem(value, description)); }

        protected override void InsertItem(int index, RadioGroupItem item) { base.InsertItem(index, item); OnChanged(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); OnChanged(); }
        protected override void SetItem(int index, RadioGroupItem item) { base.SetItem(index, item); OnChanged(); }
        protected override void ClearItems() { base.ClearItems(); OnChanged(); }

        private void OnChanged() { CollectionChanged?.Invoke(this, EventArgs.Empty); }
    }
}
