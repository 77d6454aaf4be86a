namespace GridExtensions
{
    /// <summary>The table style settings of MyGridControl (set by the designers); stored.</summary>
    public class GridControlStyleOptions
    {
        public bool AllowTableDirectional { get; set; }
    }
}
