// Stand-in for the pane that holds a Syncfusion ControlBar (Syncfusion.Tools): stored.
namespace Syncfusion.Windows.Forms.Tools
{
    public class ControlBarPane
    {
        public bool LockBarSize { get; set; }
    }
}
