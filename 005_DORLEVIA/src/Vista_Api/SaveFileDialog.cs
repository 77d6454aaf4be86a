using System.ComponentModel;
using System.IO;
using System.Windows.Forms;

namespace Vista_Api
{
	/// <summary>
	/// Vista-style save dialog; the top-level settings are those of Options.
	/// </summary>
	public class SaveFileDialog : FileDialog
	{
		public SaveFileDialog()
		{
		}

		public SaveFileDialog(IContainer container) : base(container)
		{
		}

		public DialogStyle DialogStyle { get; set; }

		public bool AddExtension
		{
			get { return Options.AddExtension; }
			set { Options.AddExtension = value; }
		}

		public bool AutoUpgradeEnabled
		{
			get { return Options.AutoUpgradeEnabled; }
			set { Options.AutoUpgradeEnabled = value; }
		}

		public string DefaultExt
		{
			get { return Options.DefaultExt; }
			set { Options.DefaultExt = value; }
		}

		public int FilterIndex
		{
			get { return Options.FilterIndex; }
			set { Options.FilterIndex = value; }
		}

		public bool ValidateNames
		{
			get { return Options.ValidateNames; }
			set { Options.ValidateNames = value; }
		}

		/// <summary>
		/// Creates (or overwrites) the chosen file for reading and writing.
		/// </summary>
		public Stream OpenFile()
		{
			return new FileStream(FileName, FileMode.Create, FileAccess.ReadWrite);
		}

		protected override System.Windows.Forms.FileDialog CreateDialog()
		{
			return new System.Windows.Forms.SaveFileDialog();
		}
	}
}
