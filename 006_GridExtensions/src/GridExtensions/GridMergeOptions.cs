namespace GridExtensions
{
    /// <summary>How merged cells of a report grid are laid out; stored.</summary>
    public class GridMergeOptions
    {
        public bool SpaceRows { get; set; }
    }
}
