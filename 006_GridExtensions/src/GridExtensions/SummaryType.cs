namespace GridExtensions
{
    /// <summary>What GridSelections.ComputeHeader works out over a range of cells.</summary>
    public enum SummaryType
    {
        Sum,
        Count,
        Average,
        Minimum,
        Maximum
    }
}
