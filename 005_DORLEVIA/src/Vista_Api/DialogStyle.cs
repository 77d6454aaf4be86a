namespace Vista_Api
{
	/// <summary>
	/// Look of the file dialogs.
	/// </summary>
	public enum DialogStyle
	{
		Vista
	}
}
