namespace GridExtensions
{
    /// <summary>Width of the data-entry grid's lines: normal, or thick around the selection.</summary>
    public enum Thickness { None, Selection }
}
