namespace GridExtensions
{
    /// <summary>What the user may select in a grid.</summary>
    public enum AllowSelectionType
    {
        None,
        FreeSelection,
        Row,
        Column
    }
}
