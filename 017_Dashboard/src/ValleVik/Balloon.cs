/*
 * Shows a single resource picture as a BasePopup, so it slides in and out like any other popup.
 * Both the form and the picture box paint a fresh copy of the image, and a click on the picture
 * closes the popup through CloseSplash.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace ValleVik
{
	/// <summary>
	/// Summary description for Balloon.
	/// </summary>
	public class Balloon : ValleVik.BasePopup
	{
		private System.Windows.Forms.PictureBox pictureBox1;
		private System.ComponentModel.IContainer components;

		public Balloon()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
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
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(Balloon));
			this.pictureBox1 = new System.Windows.Forms.PictureBox();
			// 
			// pictureBox1
			// 
			this.pictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.pictureBox1.ErrorImage = ((System.Drawing.Image)(resources.GetObject("pictureBox1.ErrorImage")));
			this.pictureBox1.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox1.Image")));
			this.pictureBox1.Location = new System.Drawing.Point(6, 6);
			this.pictureBox1.Name = "pictureBox1";
			this.pictureBox1.Size = new System.Drawing.Size(246, 192);
			this.pictureBox1.TabIndex = 0;
			this.pictureBox1.TabStop = false;
			this.pictureBox1.Click += new System.EventHandler(this.pictureBox1_Click);
			this.pictureBox1.Paint += new System.Windows.Forms.PaintEventHandler(this.pictureBox1_Paint);
			// 
			// Balloon
			// 
			this.ClientSize = new System.Drawing.Size(258, 192);
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		  this.pictureBox1});
			this.Name = "Balloon";
			this.Paint += new System.Windows.Forms.PaintEventHandler(this.Balloon_Paint);
		}
		#endregion

		private void pictureBox1_Click(object sender, System.EventArgs e)
		{
			//close window if user clicks on the image.
			CloseSplash();
		}

		/// <summary>
		/// Reports 0 instead of the base's client height.
		/// </summary>
		protected override int GetHeight() 
		{
			return 0;
		}

		private void Balloon_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
		{
			// Draws at the picture box's position in form coordinates; the handler below uses the
			// same offsets, which there are relative to the picture box's own surface.
			e.Graphics.DrawImage( new Bitmap( (Bitmap)this.pictureBox1.Image ), this.pictureBox1.Bounds.Left, this.pictureBox1.Bounds.Top, this.pictureBox1.Image.Width, this.pictureBox1.Image.Height);
		}

		private void pictureBox1_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
		{
			e.Graphics.DrawImage( new Bitmap( (Bitmap)this.pictureBox1.Image ), this.pictureBox1.Bounds.Left, this.pictureBox1.Bounds.Top, this.pictureBox1.Image.Width, this.pictureBox1.Image.Height);
		}

	}
}
