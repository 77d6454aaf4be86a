using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;


namespace ValleVik
{
	/// <summary>
	/// Summary description for MSN.
	/// </summary>
	public class MSN : ValleVik.BasePopup
	{
		private System.Windows.Forms.ImageList imageList1;
		private System.ComponentModel.IContainer components;

		public MSN()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();
		}

		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Component Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Paint += new System.Windows.Forms.PaintEventHandler(this.MSN_Paint);
		}
		#endregion

		/// <summary>
		/// The popup always asks for a fixed height of 200.
		/// </summary>
		protected override int GetHeight()
		{
			return 200;
		}
		
		private void MSN_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
		{
			// A new Pen is created on every paint and not disposed, and the 2-pixel border is
			// drawn at the full Width and Height, so part of its right and bottom edges falls
			// outside the client area.
			e.Graphics.DrawRectangle(new Pen(Brushes.Blue,2),0,0,Width, Height);
		}
	}
}
