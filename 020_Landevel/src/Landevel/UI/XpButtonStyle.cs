namespace Landevel.UI
{
    /// <summary>
    /// Drawing style of an XpButton2.
    /// </summary>
    public enum XpButtonStyle
    {
        Default,
        Flat
    }
}
