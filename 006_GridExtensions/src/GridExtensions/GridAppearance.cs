namespace GridExtensions
{
    /// <summary>The font appearance a value is written into a BaseGrid cell with.</summary>
    public enum GridAppearance
    {
        Regular
    }
}
