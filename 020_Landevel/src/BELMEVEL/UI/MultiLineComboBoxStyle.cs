namespace BELMEVEL.UI
{
    /// <summary>
    /// Whether MultiLineComboBox lets the user type text (DropDown) or only pick (DropDownList).
    /// </summary>
    public enum MultiLineComboBoxStyle
    {
        DropDown,
        DropDownList
    }
}
