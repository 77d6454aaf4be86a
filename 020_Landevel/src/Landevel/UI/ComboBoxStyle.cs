namespace Landevel.UI
{
    /// <summary>
    /// Whether an XpComboBox2 lets the user type (DropDown) or only pick from the list
    /// (DropDownList).
    /// </summary>
    public enum ComboBoxStyle
    {
        DropDown,
        DropDownList
    }
}
