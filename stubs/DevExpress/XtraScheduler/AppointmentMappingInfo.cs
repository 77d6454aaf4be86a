// Stand-in for DevExpress.XtraScheduler.AppointmentMappingInfo (DevExpress.XtraScheduler): the
// data field bound to each appointment property (only stored).
namespace DevExpress.XtraScheduler
{
    /// <summary>
    /// The storage here binds only Start, End, Subject, Location, Description and AllDay; the other
    /// mappings are just kept.
    /// </summary>
    public class AppointmentMappingInfo
    {
        public string AllDay { get; set; } = "";
        public string BackgroundId { get; set; } = "";
        public string Description { get; set; } = "";
        public string End { get; set; } = "";
        public string Id { get; set; } = "";
        public string Label { get; set; } = "";
        public string LabelId { get; set; } = "";
        public string Location { get; set; } = "";
        public string RecurrenceInfo { get; set; } = "";
        public string ReminderInfo { get; set; } = "";
        public string ResourceId { get; set; } = "";
        public string Start { get; set; } = "";
        public string Status { get; set; } = "";
        public string StatusId { get; set; } = "";
        public string Subject { get; set; } = "";
        public string Type { get; set; } = "";
    }
}
