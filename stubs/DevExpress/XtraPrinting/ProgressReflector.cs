// Stand-in for DevExpress.XtraPrinting.ProgressReflector (DevExpress.XtraPrinting): reports the
// progress of building a document (position within a range).
namespace DevExpress.XtraPrinting
{
    public class ProgressReflector
    {
        public int Position { get; set; }
        public int Maximum { get; set; } = 100;
    }
}
