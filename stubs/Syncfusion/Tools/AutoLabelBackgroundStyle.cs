// Stand-in for the background style of an auto label (Syncfusion.Tools): its style class name, stored.
namespace Syncfusion.Windows.Forms.Tools
{
    public class AutoLabelBackgroundStyle
    {
        public string Class { get; set; }
    }
}
