/*
 * Defines a borderless, topmost popup that is not shown in the taskbar and slides onto the primary
 * screen. On Load it raises BeforeSplash, moves itself just past the right or bottom edge of the
 * working area, shows itself and starts timer1. The first tick stops the timer, raises
 * SplashClosing and starts the slide chosen by WindowAnimationStyle. A click, or CloseSplash, runs
 * VerticleCloseAnimation(0). The static position index and height are shared by every popup.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Diagnostics;
using System.Runtime.InteropServices;

namespace ValleVik
{
	/// <summary>
	/// Summary description for BasePopup.
	/// </summary>
	public partial class BasePopup : System.Windows.Forms.Form
	{
		private System.ComponentModel.IContainer components;

		/// <summary>
		/// Shared by all popups; horizontal slides end one client width further left per index. For
		/// example, a working width of 1280 and a client width of 258 give 1280 - 258 - 5 = 1017
		/// for index 0 and 759 for index 1.
		/// </summary>
		private static int mPositionIndex = 0;
		private static int mHeight = 0;
 		private System.Windows.Forms.Timer timer1;
		/// <summary>
		/// Kept non-negative by the TimeOut setter; the constructor sets 3500.
		/// </summary>
		private int mTimeOut;
		private bool mIsWindowRectangle;
		private AnimationStyle mAnimationStyle;

		/// <summary>
		/// Setting Cancel stops the popup from being shown and the timer from starting.
		/// </summary>
		public event System.ComponentModel.CancelEventHandler BeforeSplash;
		public event System.ComponentModel.CancelEventHandler SplashClosing;

		/// <summary>
		/// Returns the Cancel value left once every handler has run, since all handlers share one
		/// CancelEventArgs; with no handlers the result is false.
		/// </summary>
		protected bool RaiseBeforeSplashEvent()
		{
			if (BeforeSplash!=null)
			{
				CancelEventArgs a = new CancelEventArgs();
				BeforeSplash(this,a);
				return a.Cancel;
			}
			return false;
		}

		protected bool RaiseSplashClosingEvent()
		{
			if (SplashClosing!=null)
			{
				CancelEventArgs a = new CancelEventArgs();
				SplashClosing(this,a);
				return a.Cancel;
			}
			return false;
		}

		/*------ Dealing with image -------*/

		/// <summary>
		/// Animation style for the window
		/// </summary>
		public AnimationStyle WindowAnimationStyle
		{
			get {return mAnimationStyle;}
			set {mAnimationStyle = value;}
		}

		/// <summary>
		/// Defines if drawn image should become a window
		/// </summary>
		public bool IsWindowRectangle
		{
			get { return mIsWindowRectangle; }
			set {mIsWindowRectangle =  value;}
		}

		/*------ Time Out -------*/
		public int TimeOut
		{
			get {return mTimeOut;}
			set 
			{
				// 0 is accepted; a negative value throws ArgumentException and the old value is
				// kept.
				if (value>=0)
					mTimeOut = value;
				else
					throw new ArgumentException("TimeOut - non-negative number expected.");
			}
		}

		public BasePopup()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
			this.FormBorderStyle = FormBorderStyle.None;
			this.WindowAnimationStyle = AnimationStyle.Horizontal;
			this.StartPosition = FormStartPosition.Manual;
			this.TopMost = true;
			this.TimeOut = 3500;//default timeOut =3500ms
			this.ShowInTaskbar = false;
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			components.Dispose();
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.timer1 = new System.Windows.Forms.Timer(this.components);
			// 
			// timer1
			// 
			this.timer1.Tick += new System.EventHandler(this.timer1_Tick);
			// 
			// BasePopup
			// 
			this.Name = "BasePopup";
			this.Click += new System.EventHandler(this.BasePopup_Click);
			this.Load += new System.EventHandler(this.BasePopup_Load);
		}
		#endregion

		/*------------------- windows Region ---------------*/
		protected virtual int GetHeight()
		{
			// Default height used for the popup; Balloon overrides it.
			return ClientSize.Height;
		}



		/// <summary>
		/// Show() is called from inside Load, after the form has been placed just off the primary
		/// working area for the chosen style.
		/// </summary>
		private void BasePopup_Load(object sender, System.EventArgs e)
		{
			if (!RaiseBeforeSplashEvent())
			{
				switch (this.WindowAnimationStyle)
				{
					case AnimationStyle.Diagnol:
					case AnimationStyle.Horizontal:
					case AnimationStyle.LeftToRight:
					case AnimationStyle.RightToLeft:
						this.Left = Screen.PrimaryScreen.WorkingArea.Width;
						break;
					case AnimationStyle.Vertical:
					case AnimationStyle.TopToBottom:
					case AnimationStyle.BottomToTop:
						this.Top = Screen.PrimaryScreen.WorkingArea.Height;
						break;
				}
				Show();
				timer1.Enabled=true;
			}
		}

		private void BasePopup_Click(object sender, System.EventArgs e)
		{
			Debug.WriteLine("click Event in base form");
			VerticleCloseAnimation(0);
		}

		/// <summary>
		/// Works as a one-shot: the timer is disabled first, so the slide starts once. The slide is
		/// skipped if SplashClosing is cancelled. RightToLeft and TopToBottom first move the form
		/// off the left or top edge, and BottomToTop ends mHeight above the bottom of the working
		/// area.
		/// </summary>
		private void timer1_Tick(object sender, System.EventArgs e)
		{
			timer1.Enabled = false;

			if (!RaiseSplashClosingEvent())
				switch (WindowAnimationStyle)
			{
				case AnimationStyle.Horizontal:
				case AnimationStyle.LeftToRight:
					VerticleAnimation(Screen.PrimaryScreen.WorkingArea.Width, Screen.PrimaryScreen.WorkingArea.Width - ClientSize.Width -mPositionIndex*ClientSize.Width-5);
					break;
				case AnimationStyle.RightToLeft:
					this.Left = -this.Width;
					VerticleAnimation(this.Left + 1, ClientSize.Width - mPositionIndex *ClientSize.Width  + 5);
					break;
				case AnimationStyle.Vertical:
				case AnimationStyle.BottomToTop:
					VerticleAnimation(Screen.PrimaryScreen.WorkingArea.Height, Screen.PrimaryScreen.WorkingArea.Height - mHeight+1-1);
					break;
				case AnimationStyle.TopToBottom:
					this.Top = -this.Height;
					VerticleAnimation(Top+1, mHeight);
					break;
				case AnimationStyle.Diagnol: 
					DiagnolAnimation();
					break;
			}
		}

		/// <summary>
		/// SHAppBarMessage with ABM_GETTASKBARPOS fills uEdge with the screen edge the taskbar is
		/// docked to.
		/// </summary>
		private int GetAppbarPosition()
		{
			APPBARDATA AppbarData;

			AppbarData.cbSize = Marshal.SizeOf(typeof (APPBARDATA));
			AppbarData.hWnd = Handle;
			SHAppBarMessage((uint) Constant.ABM_GETTASKBARPOS, ref AppbarData);
			return AppbarData.uEdge;
		}

		/*----------------- Dealing With Animation -----------------*/
		private void capture()
		{
			
		}

		/*----------------- code to access os controls ---*/
		public void CloseSplash()
		{
			// Closes the popup the same way a click on the form does.
			BasePopup_Click(this, null);
		}
	}
}
