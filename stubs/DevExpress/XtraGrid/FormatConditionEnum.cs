// Stand-in for DevExpress.XtraGrid.FormatConditionEnum (DevExpress.XtraGrid).
namespace DevExpress.XtraGrid
{
    public enum FormatConditionEnum { None, Equal, NotEqual, Between, NotBetween, Less, Greater, GreaterOrEqual, LessOrEqual, Expression }
}
