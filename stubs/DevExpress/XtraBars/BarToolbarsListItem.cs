// Stand-in for DevExpress.XtraBars.BarToolbarsListItem (DevExpress.XtraBars): the menu item
// listing a manager's toolbars; shown as a plain entry.
namespace DevExpress.XtraBars
{
    public class BarToolbarsListItem : BarItem
    {
    }
}
