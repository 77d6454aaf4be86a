using System.ComponentModel;
using System.Net;
using System.Windows.Forms;

namespace Vista_Api
{
	/// <summary>
	/// The settings of a Vista_Api file dialog, as the designers store them; the defaults are
	/// those of the Windows Forms dialogs. CookieContainer, Proxy and UseCompatibleTextRendering
	/// are only kept.
	/// </summary>
	[TypeConverter(typeof(ExpandableObjectConverter))]
	public class FileDialogOptions
	{
		public FileDialogOptions()
		{
			AddExtension = true;
			AutoUpgradeEnabled = true;
			CheckPathExists = true;
			DereferenceLinks = true;
			FilterIndex = 1;
			OverwritePrompt = true;
			ValidateNames = true;
		}

		public bool AddExtension { get; set; }
		public bool AutoUpgradeEnabled { get; set; }
		public bool CheckFileExists { get; set; }
		public bool CheckPathExists { get; set; }
		public CookieContainer CookieContainer { get; set; }
		public string DefaultExt { get; set; }
		public bool DereferenceLinks { get; set; }
		public string Filter { get; set; }
		public int FilterIndex { get; set; }
		public string InitialDirectory { get; set; }
		public bool Multiselect { get; set; }
		public bool OverwritePrompt { get; set; }
		public IWebProxy Proxy { get; set; }
		public bool RestoreDirectory { get; set; }
		public bool ShowHelp { get; set; }
		public bool SupportMultiDottedExtensions { get; set; }
		public object Tag { get; set; }
		public string Title { get; set; }
		public bool UseCompatibleTextRendering { get; set; }
		public bool ValidateNames { get; set; }

		/// <summary>
		/// Copies the settings onto the Windows Forms dialog about to be shown.
		/// </summary>
		internal void ApplyTo(System.Windows.Forms.FileDialog dialog)
		{
			dialog.AddExtension = AddExtension;
			dialog.AutoUpgradeEnabled = AutoUpgradeEnabled;
			dialog.CheckFileExists = CheckFileExists;
			dialog.CheckPathExists = CheckPathExists;
			dialog.DefaultExt = DefaultExt;
			dialog.DereferenceLinks = DereferenceLinks;
			dialog.Filter = Filter;
			dialog.FilterIndex = FilterIndex;
			dialog.InitialDirectory = InitialDirectory;
			dialog.RestoreDirectory = RestoreDirectory;
			dialog.ShowHelp = ShowHelp;
			dialog.SupportMultiDottedExtensions = SupportMultiDottedExtensions;
			dialog.Tag = Tag;
			dialog.Title = Title;
			dialog.ValidateNames = ValidateNames;
			if (dialog is System.Windows.Forms.SaveFileDialog)
				((System.Windows.Forms.SaveFileDialog)dialog).OverwritePrompt = OverwritePrompt;
			else
				((System.Windows.Forms.OpenFileDialog)dialog).Multiselect = Multiselect;
		}
	}
}
