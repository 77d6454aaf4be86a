namespace GridExtensions
{
    /// <summary>A cell position in a grid.</summary>
    public struct CellLocation
    {
        public int Row;
        public int Col;
    }
}
