namespace GridExtensions
{
    /// <summary>What a report grid shows in its headers and allows (sorting, filter and sort marks, error bubbles); stored.</summary>
    public class GridBaseFlags
    {
        public bool AllowSort { get; set; } = true;
        public bool ShowAsteriskInHeader { get; set; }
        public bool ShowErrorBubble { get; set; }
        public bool ShowFilterInHeader { get; set; }
        public bool ShowGridMode { get; set; }
        public bool ShowSortInHeader { get; set; }
        public bool ShowUpDownInHeader { get; set; }
        public bool SupportDrawCause { get; set; }
    }
}
