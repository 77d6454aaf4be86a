namespace GridExtensions
{
    /// <summary>Whether item rows of a data-entry grid take batch numbers.</summary>
    public enum BatchOption { NONE }
}
