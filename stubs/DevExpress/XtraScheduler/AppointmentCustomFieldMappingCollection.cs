// Stand-in for DevExpress.XtraScheduler.AppointmentCustomFieldMappingCollection
// (DevExpress.XtraScheduler): the custom field mappings of an appointment storage.
using System.Collections.ObjectModel;

namespace DevExpress.XtraScheduler
{
    public class AppointmentCustomFieldMappingCollection : Collection<AppointmentCustomFieldMapping> { }
}
