using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace Dashboard.Windows.Forms
{
	/// <summary>
	/// Summary description for TaskPaneTitle.
	/// </summary>
	public class TaskPaneTitle : System.Windows.Forms.UserControl
	{
		/// <summary> 
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

		private bool m_changecursor;
		private bool m_IsHot;
		private string m_title;
		private Color m_startColor;
		private Color m_endColor;
		
		public TaskPaneTitle()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();

		}

		/// <summary> 
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Managed components are released only on explicit disposal, not from the finalizer.
			if( disposing )
			{
				if (components != null) 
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
			// 
			// TaskPaneTitle
			// 
			this.Name = "TaskPaneTitle";
			this.BackColor = System.Drawing.SystemColors.Control;
			this.ForeColor = System.Drawing.SystemColors.ControlText;

			this.ResumeLayout(false);
		}
		#endregion

		[DefaultValue(true)]
		public bool ChangeCursor 
		{
			get
			{
				return m_changecursor;
			}
			set	
			{
				m_changecursor = value;
			}
		}
		
		[DefaultValue(false)]
		public bool IsHot 
		{
			get 
			{
				return m_IsHot;
			}
			set	
			{
				m_IsHot = value;
				// Runs on every assignment, true or false; if the control is not yet on a form,
				// only the text colour is set.
				Form form = FindForm();
				if (form != null)
					BackColor = form.BackColor;
				ForeColor = (m_IsHot) ? SystemColors.ControlText : SystemColors.ControlText;
			}
		}
		
		/// <summary>
		/// The box sets Title and the colours on every paint, so they repaint only on a change.
		/// </summary>
		public string Title
		{
			get { return m_title; }
			set { if (m_title != value) { m_title = value; Invalidate(); } }
		}

		public Color StartColor
		{
			get { return m_startColor; }
			set { if (m_startColor != value) { m_startColor = value; Invalidate(); } }
		}

		public Color EndColor
		{
			get { return m_endColor; }
			set { if (m_endColor != value) { m_endColor = value; Invalidate(); } }
		}

		/// <summary>
		/// A left-to-right gradient from StartColor to EndColor with Title over it; the Paint
		/// handlers (the box's buttons) draw on top.
		/// </summary>
		protected override void OnPaint(PaintEventArgs e)
		{
			if (Width > 0 && Height > 0)
				using (LinearGradientBrush brush = new LinearGradientBrush(ClientRectangle, m_startColor, m_endColor, LinearGradientMode.Horizontal))
					e.Graphics.FillRectangle(brush, ClientRectangle);
			TextRenderer.DrawText(e.Graphics, m_title, Font, ClientRectangle, ForeColor, TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
			base.OnPaint(e);
		}

		protected override void OnMouseEnter(EventArgs e) 
		{
			base.OnMouseEnter(e);
			if (m_changecursor) 
				this.Cursor = Cursors.Hand;
		}
		protected override void OnMouseLeave(EventArgs e) 
		{
			base.OnMouseLeave(e);
			// Resets even when ChangeCursor is false, so any cursor set elsewhere is replaced by
			// the default once the mouse leaves.
			this.Cursor = Cursors.Default;
		}
	}
}
