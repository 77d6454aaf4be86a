namespace GridExtensions
{
    /// <summary>Looks of a DataEntryGrid's row headers (stored).</summary>
    public class GridRowHeadersStyle
    {
        /// <summary>True: row headers show no percent mark.</summary>
        public bool PercentSignCleared { get; set; }
        public void ClearPercentSign(bool clear) { PercentSignCleared = clear; }
    }
}
