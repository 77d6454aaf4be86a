// Stand-in for DevExpress.Utils.AppearanceOptions (DevExpress.Utils): which appearance values
// are in use (only stored).
namespace DevExpress.Utils
{
    public class AppearanceOptions
    {
        public bool UseBackColor { get; set; }
        public bool UseForeColor { get; set; }
        public bool UseFont { get; set; }
        public bool UseTextOptions { get; set; }
        public bool UseBorderColor { get; set; }
        public bool UseImage { get; set; }
        public bool UseBackground { get; set; }
    }
}
