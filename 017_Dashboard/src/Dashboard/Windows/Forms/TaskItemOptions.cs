namespace Dashboard.Windows.Forms
{
	/// <summary>
	/// Options of the links of an XPTaskBarBoxItem.
	/// </summary>
	public enum TaskItemOptions
	{
		None
	}
}
