namespace GridExtensions
{
    /// <summary>The behaviour options of a report grid (MyGridControl.Base.Options).</summary>
    public class GridBaseOptions
    {
        public GridBaseFlags BaseFlags { get; } = new GridBaseFlags();
    }
}
