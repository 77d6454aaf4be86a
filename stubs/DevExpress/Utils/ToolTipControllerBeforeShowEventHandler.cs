// Stand-in for DevExpress.Utils.ToolTipControllerBeforeShowEventHandler (DevExpress.Utils).
namespace DevExpress.Utils
{
    public delegate void ToolTipControllerBeforeShowEventHandler(object sender, ToolTipControllerShowEventArgs e);
}
