// Stand-in for DevExpress.XtraScheduler.AppointmentStorage (DevExpress.XtraScheduler): the
// appointments of a SchedulerStorage and their field mappings.
using System.Collections.ObjectModel;

namespace DevExpress.XtraScheduler
{
    public class AppointmentStorage : Collection<Appointment>
    {
        private readonly SchedulerStorage owner;
        internal AppointmentStorage(SchedulerStorage owner) { this.owner = owner; }

        public AppointmentMappingInfo Mappings { get; } = new AppointmentMappingInfo();
        public AppointmentCustomFieldMappingCollection CustomFieldMappings { get; } = new AppointmentCustomFieldMappingCollection();

        protected override void InsertItem(int index, Appointment item)
        {
            base.InsertItem(index, item);
            owner.RaiseInserted(item);
        }

        protected override void ClearItems()
        {
            var removed = new System.Collections.Generic.List<Appointment>(this);
            base.ClearItems();
            foreach (Appointment a in removed) owner.RaiseDeleted(a);
        }

        protected override void RemoveItem(int index)
        {
            Appointment a = this[index];
            base.RemoveItem(index);
            owner.RaiseDeleted(a);
        }
    }
}
