using System.ComponentModel;
using System.Windows.Forms;

namespace Vista_Api
{
	/// <summary>
	/// Base of the Vista-style file dialogs: a component that keeps its settings in Options and
	/// shows the Windows Forms dialog with them.
	/// </summary>
	public abstract class FileDialog : Component
	{
		private readonly FileDialogOptions mOptions = new FileDialogOptions();

		protected FileDialog()
		{
		}

		protected FileDialog(IContainer container)
		{
			container.Add(this);
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public FileDialogOptions Options
		{
			get { return mOptions; }
		}

		public string FileName { get; set; }

		public string Filter
		{
			get { return mOptions.Filter; }
			set { mOptions.Filter = value; }
		}

		public string InitialDirectory
		{
			get { return mOptions.InitialDirectory; }
			set { mOptions.InitialDirectory = value; }
		}

		public string Title
		{
			get { return mOptions.Title; }
			set { mOptions.Title = value; }
		}

		public DialogResult ShowDialog()
		{
			return ShowDialog(null);
		}

		/// <summary>
		/// FileName is what the dialog opens with and, after OK, the file the user picked.
		/// </summary>
		public DialogResult ShowDialog(IWin32Window owner)
		{
			using (System.Windows.Forms.FileDialog dialog = CreateDialog())
			{
				mOptions.ApplyTo(dialog);
				dialog.FileName = FileName;
				DialogResult result = dialog.ShowDialog(owner);
				if (result == DialogResult.OK)
					FileName = dialog.FileName;
				return result;
			}
		}

		protected abstract System.Windows.Forms.FileDialog CreateDialog();
	}
}
