// Stand-in for DevExpress.XtraScheduler.Native.HolidayBaseCollection (DevExpress.XtraScheduler):
// a list of holidays.
using System.Collections.ObjectModel;

namespace DevExpress.XtraScheduler.Native
{
    public class HolidayBaseCollection : Collection<Holiday> { }
}
