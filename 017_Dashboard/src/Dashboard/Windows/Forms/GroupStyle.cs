namespace Dashboard.Windows.Forms
{
	/// <summary>
	/// Look of an XPTaskBarBoxItem.
	/// </summary>
	public enum GroupStyle
	{
		Office2003
	}
}
