namespace GridExtensions
{
    /// <summary>How a DataEntryGrid shows a cell's description.</summary>
    public enum HintDescriptionMode { None, AlwaysAsTooltip, OnStatusBar }
}
