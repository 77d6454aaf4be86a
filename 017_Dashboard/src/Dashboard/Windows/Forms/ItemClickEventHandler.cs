/*
 * Declares the handler signature for item clicks, which passes the clicked TaskItem along with the
 * sender.
 */
namespace Dashboard.Windows.Forms
{	
	public delegate void ItemClickEventHandler(object sender, TaskItem item);
}
