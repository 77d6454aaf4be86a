// Stand-in for DevExpress.Utils.Locations (DevExpress.Utils).
namespace DevExpress.Utils
{
    public enum Locations { Default, Top, Bottom, Left, Right }
}
