using System.ComponentModel;

namespace Vista_Api
{
	/// <summary>
	/// Vista-style open dialog; by default the chosen file must exist.
	/// </summary>
	public class OpenFileDialog : FileDialog
	{
		public OpenFileDialog()
		{
			Options.CheckFileExists = true;
		}

		public OpenFileDialog(IContainer container) : base(container)
		{
			Options.CheckFileExists = true;
		}

		public bool CheckFileExists
		{
			get { return Options.CheckFileExists; }
			set { Options.CheckFileExists = value; }
		}

		public bool Multiselect
		{
			get { return Options.Multiselect; }
			set { Options.Multiselect = value; }
		}

		protected override System.Windows.Forms.FileDialog CreateDialog()
		{
			return new System.Windows.Forms.OpenFileDialog();
		}
	}
}
