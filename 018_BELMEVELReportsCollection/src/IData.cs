namespace BELMEVEL.Reports.Collection
{
    /// <summary>
    /// A report row that carries its own display text.
    /// </summary>
    public interface IData
    {
        string Text { get; }
    }
}
