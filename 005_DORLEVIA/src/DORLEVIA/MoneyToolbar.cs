using System.Windows.Forms;

namespace DORLEVIA
{
	/// <summary>
	/// The main window's tool strip: the Home, Calc, Book and Stamp buttons report their key
	/// through ButtonClick; buttons that depend on the session are added at run time.
	/// </summary>
	public class MoneyToolbar : ToolStrip
	{
		public event System.Action<string> ButtonClick;

		public MoneyToolbar()
		{
			foreach (string key in new[] { "Home", "Calc", "Book", "Stamp" })
			{
				ToolStripButton button = new ToolStripButton(key) { Name = key };
				button.Click += (s, e) => { if (ButtonClick != null) ButtonClick(((ToolStripItem)s).Name); };
				this.Items.Add(button);
			}
		}

		public void AddCustomButton(ToolStripItem button)
		{
			this.Items.Add(button);
		}
	}
}
