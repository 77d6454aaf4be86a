// Stand-in for DevExpress.XtraEditors.LineLocation (DevExpress.XtraEditors).
namespace DevExpress.XtraEditors
{
    public enum LineLocation { Default, Top, Bottom, Left, Right, Center }
}
