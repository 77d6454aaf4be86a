namespace BalloonCS
{
	/// <summary>
	/// Icon of a balloon tip. The values are those of System.Windows.Forms.ToolTipIcon, which the
	/// screens cast them to.
	/// </summary>
	public enum BalloonIcon
	{
		Info = 1,
		Warning = 2,
		Exclamation_short = 2,
		Error = 3
	}
}
