namespace Landevel.UI
{
    /// <summary>
    /// The image settings of an XpButton2 (stored).
    /// </summary>
    public class XpButtonProperties
    {
        public XpButtonImageShowMode ImageShowMode { get; set; }
    }
}
