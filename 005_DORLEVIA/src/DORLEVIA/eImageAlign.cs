namespace DORLEVIA
{
	/// <summary>
	/// Where a ToolbarButtonXP puts its image.
	/// </summary>
	public enum eImageAlign
	{
		eIAL_Left
	}
}
