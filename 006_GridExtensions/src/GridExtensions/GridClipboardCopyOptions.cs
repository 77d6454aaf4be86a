namespace GridExtensions
{
    /// <summary>How MyGridControl copies to the clipboard (set by the designers); stored.</summary>
    public class GridClipboardCopyOptions
    {
        public bool ShowErrorMessageBoxOnException { get; set; }
    }
}
