namespace BELMEVEL.Reports.Collection
{
    /// <summary>
    /// A report row that carries its own display text.
    /// </summary>
    internal interface IData
    {
        string Text { get; }
    }
}
