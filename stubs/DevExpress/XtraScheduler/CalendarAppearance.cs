// Stand-in for DevExpress.XtraEditors.Calendar appearance of the DateNavigator
// (DevExpress.XtraScheduler): colours of its cells (only stored).
using System.Drawing;
using DevExpress.Utils;

namespace DevExpress.XtraScheduler
{
    /// <summary>
    /// The navigator never applies these colours, so its calendar keeps the plain MonthCalendar
    /// look.
    /// </summary>
    public class CalendarAppearance
    {
        public AppearanceObject DayCellSelected { get; } = new AppearanceObject();
        public AppearanceObject DayCellToday { get; } = new AppearanceObject();
        public AppearanceObject WeekCellSelected { get; } = new AppearanceObject();
        public AppearanceObject WeekCellToday { get; } = new AppearanceObject();
        public Color TitleBackColor { get; set; }
        public Color TitleForeColor { get; set; }
        public Color WeekCellBackColor { get; set; }
        public Color WeekCellForeColor { get; set; }
    }
}
