namespace GridExtensions
{
    /// <summary>Text settings of a grid's toolbar or tool tips (stored).</summary>
    public class GridTextOptions
    {
        public object RightToLeft { get; set; }
    }
}
