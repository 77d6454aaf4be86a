namespace Landevel.UI
{
    /// <summary>
    /// When an XpButton2 shows its glow image.
    /// </summary>
    public enum XpButtonImageShowMode
    {
        Always,
        GlowAndMouseClick
    }
}
