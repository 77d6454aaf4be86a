// Stand-in for DevExpress.XtraScheduler.AppointmentCustomFieldMapping (DevExpress.XtraScheduler):
// the data field an appointment custom field is bound to (only stored).
namespace DevExpress.XtraScheduler
{
    public class AppointmentCustomFieldMapping
    {
        public AppointmentCustomFieldMapping(string name, string member) { Name = name; Member = member; }
        public string Name { get; private set; }
        public string Member { get; private set; }
    }
}
