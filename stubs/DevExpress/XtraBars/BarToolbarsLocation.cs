// Stand-in for DevExpress.XtraBars.BarToolbarsLocation (DevExpress.XtraBars).
namespace DevExpress.XtraBars
{
    public enum BarToolbarsLocation { Hidden, Top, Bottom, Left, Right }
}
