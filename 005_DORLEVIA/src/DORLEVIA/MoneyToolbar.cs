using System.Windows.Forms;

namespace DORLEVIA
{
	/// <summary>
	/// The main window's tool strip; buttons that depend on the session are added at run time.
	/// </summary>
	public class MoneyToolbar : ToolStrip
	{
		public void AddCustomButton(ToolStripItem button)
		{
			this.Items.Add(button);
		}
	}
}
