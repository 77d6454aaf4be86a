namespace GridExtensions
{
    /// <summary>Marks report display options that know how to lay out a report grid.</summary>
    public interface IMyGridHelper
    {
    }
}
