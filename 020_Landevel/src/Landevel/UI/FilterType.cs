namespace Landevel.UI
{
    /// <summary>
    /// Which characters an XpTextBoxFilter2 accepts: any, letters only (Char) or digits only.
    /// </summary>
    public enum FilterType
    {
        None,
        Char,
        Numeric
    }
}
