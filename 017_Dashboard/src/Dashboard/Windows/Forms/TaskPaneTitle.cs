using System;
using System.ComponentModel;
using System.Drawing;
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
