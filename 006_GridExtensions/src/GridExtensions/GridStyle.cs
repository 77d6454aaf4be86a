namespace GridExtensions
{
    /// <summary>The ready-made cell looks BaseGrid.SetCellStyle applies (BlueStyle: a blue heading cell).</summary>
    public enum GridStyle
    {
        BlueStyle
    }
}
