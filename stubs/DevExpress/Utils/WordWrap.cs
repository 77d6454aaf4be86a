// Stand-in for DevExpress.Utils.WordWrap (DevExpress.Utils).
namespace DevExpress.Utils
{
    public enum WordWrap { Default, Wrap, NoWrap }
}
