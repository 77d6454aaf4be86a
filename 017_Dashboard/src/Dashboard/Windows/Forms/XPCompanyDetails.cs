using ValleVik;
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Text;
using System.Windows.Forms;

namespace Dashboard.Windows.Forms
{
	/// <summary>
	/// Extended class designed to display Company, UserName and Financial Period information.
	/// </summary>
	public class XPCompanyDetails : Dashboard.Windows.Forms.XPTaskBarBox
	{
		/// <summary> 
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components;

		protected string			mCompany;
		protected string			mUserName;
		protected string			mFinancialPeriod;

		/// <summary>
		/// Default constructor.
		/// </summary>
		public XPCompanyDetails()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();
			// ResizeRedraw repaints the whole box whenever the animation changes its height.
			SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.DoubleBuffer | ControlStyles.ResizeRedraw, true);

			// Start empty rather than null so painting the values needs no null checks.
			mCompany = "";
			mUserName = "";
			mFinancialPeriod = "";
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
		}
		#endregion
		/// <summary>
		/// Property accessor for Company property.
		/// </summary>
		[Category("Data")]
		public string Company
		{
			get
			{
				return mCompany;
			}
			set
			{
				mCompany = value;
				// Setting a value only schedules a repaint; nothing is measured here.
				this.Invalidate();
			}
		}
		/// <summary>
		/// Property accessor for the UserName property.
		/// </summary>
		[Category("Data")]
		public string UserName
		{
			get
			{
				return mUserName;
			}
			set
			{
				mUserName = value;
				this.Invalidate();
			}
		}
		/// <summary>
		/// Property accessor for the FinancialPeriod property.
		/// </summary>
		[Category("Data")]
		public string FinancialPeriod
		{
			get
			{
				return mFinancialPeriod;
			}
			set
			{
				mFinancialPeriod = value;
				this.Invalidate();
			}
		}
		[Category("Appearance")]
		public bool ChangeForeColor { get; set; }

		/// <summary>
		/// The designer assigns Nothing, which leaves the box without data bindings.
		/// </summary>
		[Browsable(false)]
		public new ControlBindingsCollection DataBindings
		{
			get { return base.DataBindings; }
			set { if (value == null) base.DataBindings.Clear(); }
		}

		/// <summary>
		/// Sets the control height to the expanded height when expanded and known, otherwise to the title height.
		/// </summary>
		protected void Autosize( )
		{
			//Calculations simplified a great deal

			if ( this.ExpandedState && this.expandedHeight > 0 )
				this.Size = new Size(this.Width, this.expandedHeight);
			else
				this.Size = new Size(this.Width, this.CalculateHeight());
		}
		/// <summary>
		/// Determines the height of the title area plus a small margin.
		/// </summary>
		/// <returns>The current height.</returns>
		private int CalculateHeight ()
		{
			// With the 32-pixel title set in the base designer code, this gives 38.
			return this.taskPaneTitle1.Height + 6;
		}


		/// <summary>
		/// Event handler for OnPaint.  Resizes the control when it is collapsed.
		/// </summary>
		/// <param name="e"></param>
		protected override void OnPaint(PaintEventArgs e)
		{
			//set autosize on control, prevents a flicker on reduce
			if( this.status != Dashboard.Windows.Forms.Action.Expanding &&
				this.status != Dashboard.Windows.Forms.Action.Collapsing )
				if ( this.ExpandedState == false )
					Autosize();

			// When settled and collapsed, the height is reset before the base paint, so drawing
			// uses the final size. During an animation the timer owns the height.
			base.OnPaint(e);
		}
}
}
