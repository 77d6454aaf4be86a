namespace GridExtensions.Visual
{
    /// <summary>The look the grids are drawn in: the current skin's name.</summary>
    public static class Style
    {
        public static string CurrentSfSkin { get; set; } = "Office2007Blue";
    }
}
