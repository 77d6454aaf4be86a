// Stand-in for Syncfusion.Grouping.FilterCompareOperator (Syncfusion Grouping, not served).
namespace Syncfusion.Grouping
{
    public enum FilterCompareOperator
    {
        Equals,
        Is,
        NotEquals,
        IsNot,
        LessThan,
        LessThanOrEqualTo,
        GreaterThan,
        GreaterThanOrEqualTo,
        Like,
        Match,
        Custom
    }
}
