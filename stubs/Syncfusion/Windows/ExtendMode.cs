// Stand-in for Syncfusion.Windows.Forms.ExtendMode (Syncfusion.Shared.Base): how a control's
// look extends into the system's window style (only stored by the controls that take it).
namespace Syncfusion.Windows.Forms
{
    public enum ExtendMode
    {
        None,
        SystemWindows
    }
}
