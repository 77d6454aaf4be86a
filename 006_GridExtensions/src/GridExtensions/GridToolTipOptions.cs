namespace GridExtensions
{
    /// <summary>Settings of a DataEntryGrid's tool tips (stored).</summary>
    public class GridToolTipOptions
    {
        public object RightToLeft { get; set; }
    }
}
