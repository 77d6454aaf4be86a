namespace GridExtensions
{
    /// <summary>Which cells MyGridControl.AutoResizeColumns measures to fit each column's width.</summary>
    public enum GridAutoResizeColumnsType
    {
        /// <summary>Every cell of the column, headers included.</summary>
        AllCells
    }
}
