// Stand-in for DevExpress.XtraBars.ExpandCollapseDirection (DevExpress.XtraBars).
namespace DevExpress.XtraBars
{
    public enum ExpandCollapseDirection { Default, LeftOrUp, RightOrDown }
}
