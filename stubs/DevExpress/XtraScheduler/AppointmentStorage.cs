// Stand-in for DevExpress.XtraScheduler.AppointmentStorage (DevExpress.XtraScheduler): the
// appointments of a SchedulerStorage and their field mappings. Bound to a DataSource (a
// BindingSource, DataView or other IBindingList of rows), it shows the rows as appointments
// through Mappings, and writes an appointment added, changed or removed back to its row.
using System;
using System.Collections;
using System.Collections.ObjectModel;
using System.ComponentModel;

namespace DevExpress.XtraScheduler
{
    public class AppointmentStorage : Collection<Appointment>
    {
        private readonly SchedulerStorage owner;
        private object dataSource;
        private bool loading;
        internal AppointmentStorage(SchedulerStorage owner) { this.owner = owner; }

        public AppointmentMappingInfo Mappings { get; } = new AppointmentMappingInfo();
        /// <summary>
        /// These mappings are never read here, so bound rows leave an appointment's CustomFields
        /// empty and nothing is written back, unlike the library's storage.
        /// </summary>
        public AppointmentCustomFieldMappingCollection CustomFieldMappings { get; } = new AppointmentCustomFieldMappingCollection();

        public object DataSource
        {
            get { return dataSource; }
            set
            {
                if (List != null) List.ListChanged -= OnListChanged;
                dataSource = value;
                if (List != null) List.ListChanged += OnListChanged;
                Reload();
            }
        }

        /// <summary>
        /// A source that is not itself an IBindingList, such as a DataTable (an IListSource),
        /// yields no appointments here, whereas the library's storage resolves it to its list.
        /// </summary>
        private IBindingList List { get { return dataSource as IBindingList; } }

        private void OnListChanged(object sender, ListChangedEventArgs e)
        {
            if (!loading) Reload();
        }

        // The rows, as appointments; no insert or delete events are raised.
        private void Reload()
        {
            loading = true;
            try
            {
                Clear();
                if (List == null) return;
                foreach (object row in List)
                {
                    var a = new Appointment { Row = row };
                    object v;
                    if ((v = Get(row, Mappings.Start)) is DateTime) a.Start = (DateTime)v;
                    if ((v = Get(row, Mappings.End)) is DateTime) a.End = (DateTime)v;
                    a.Subject = Convert.ToString(Get(row, Mappings.Subject));
                    a.Location = Convert.ToString(Get(row, Mappings.Location));
                    a.Description = Convert.ToString(Get(row, Mappings.Description));
                    a.AllDay = (v = Get(row, Mappings.AllDay)) is bool && (bool)v;
                    Add(a);
                }
            }
            finally { loading = false; }
            owner.RaiseReloaded();
        }

        private static object Get(object row, string field)
        {
            PropertyDescriptor p = string.IsNullOrEmpty(field) ? null : TypeDescriptor.GetProperties(row).Find(field, true);
            object v = p == null ? null : p.GetValue(row);
            return v is DBNull ? null : v;
        }

        private void Set(object row, string field, object value)
        {
            PropertyDescriptor p = string.IsNullOrEmpty(field) ? null : TypeDescriptor.GetProperties(row).Find(field, true);
            if (p != null && !p.IsReadOnly) p.SetValue(row, value ?? DBNull.Value);
        }

        // Writes the appointment's fields to its row (a new row when it has none).
        internal void WriteRow(Appointment a)
        {
            if (List == null) return;
            loading = true;
            try
            {
                if (a.Row == null) a.Row = List.AddNew();
                Set(a.Row, Mappings.Start, a.Start);
                Set(a.Row, Mappings.End, a.End);
                Set(a.Row, Mappings.Subject, a.Subject);
                Set(a.Row, Mappings.Location, a.Location);
                Set(a.Row, Mappings.Description, a.Description);
                Set(a.Row, Mappings.AllDay, a.AllDay);
                var edit = a.Row as IEditableObject;
                if (edit != null) edit.EndEdit();
            }
            finally { loading = false; }
        }

        /// <summary>
        /// Only insertion calls WriteRow here, so later changes to an appointment's properties do
        /// not reach its row on their own as they do in the library.
        /// </summary>
        protected override void InsertItem(int index, Appointment item)
        {
            if (!loading) WriteRow(item);
            base.InsertItem(index, item);
            if (!loading) owner.RaiseInserted(item);
        }

        protected override void ClearItems()
        {
            var removed = new System.Collections.Generic.List<Appointment>(this);
            base.ClearItems();
            if (loading) return;
            foreach (Appointment a in removed) { DeleteRow(a); owner.RaiseDeleted(a); }
        }

        protected override void RemoveItem(int index)
        {
            Appointment a = this[index];
            base.RemoveItem(index);
            if (loading) return;
            DeleteRow(a);
            owner.RaiseDeleted(a);
        }

        private void DeleteRow(Appointment a)
        {
            if (List == null || a.Row == null) return;
            loading = true;
            try { List.Remove(a.Row); }
            finally { loading = false; }
        }
    }
}
