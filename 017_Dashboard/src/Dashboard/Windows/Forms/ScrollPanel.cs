namespace Dashboard.Windows.Forms
{
	/// <summary>
	/// Panel holding the task boxes down the side of a screen; it scrolls when they overflow.
	/// </summary>
	public class ScrollPanel : System.Windows.Forms.Panel
	{
		public ScrollPanel()
		{
			this.AutoScroll = true;
		}
	}
}
