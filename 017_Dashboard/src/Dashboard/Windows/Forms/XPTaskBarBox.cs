/*
 * Provides a collapsible box: a TaskPaneTitle strip sits at the top and the body below it is
 * filled with a vertical gradient. A qualifying click on the title calls UpdateDisplayedState,
 * which snapshots the box into AnimationImage, sets status to Expanding or Collapsing and starts
 * timer1. Each tick moves the height by expandedHeight / animationSteps and steps alpha; when the
 * target is reached, the tick sets the resting status and stops the timer. expandedHeight holds
 * the full height taken at the moment of collapsing and is the target of the next expansion.
 * Painting decides what to draw from status and expandedState together, and derived boxes read the
 * protected status, expandedHeight and AnimationImage to follow the same animation.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using ValleVik;

namespace Dashboard.Windows.Forms
{
	/// <summary>
	/// ParentControlDesigner lets the forms designer drop child controls into the box; ToggleView
	/// later hides and shows those children.
	/// </summary>
	[Designer("System.Windows.Forms.Design.ParentControlDesigner"),
	ToolboxItem(true)]
	public class XPTaskBarBox : System.Windows.Forms.UserControl
	{
		private System.ComponentModel.IContainer components;

		/// <summary>
		/// Drives the expand and collapse animation; UpdateDisplayedState sets its interval to 2 ms
		/// and enables it, and the final tick of each animation disables it.
		/// </summary>
		private System.Windows.Forms.Timer timer1;
		private const int m_ciIconBorder = 8;
		private const int m_ciExpandBorder = 4;
		private System.Windows.Forms.ToolTip toolTip1;
		
		/// <summary>
		/// The heading button is a 16 x 16 square drawn at the right of the title. The same width
		/// sets the click zone in panelTitle_MouseUp: with a 184-pixel box, clicks at X &gt;= 184 -
		/// 16 - 5 = 163 toggle.
		/// </summary>
		private const int m_cintHeadingMarginRight = 6;
		private const int m_cintHeadingButtonWidth = 16;
		private const int m_cintHeadingButtonHeight = 16;

		private const int m_cintHeadingButtonSpacerTop = 2;
		private const int m_cintHeadingChevronSpacerTop = 5;
		private const int m_cintHeadingChevronSpacerRight = 9;

		/// <summary>
		/// Expanding and Collapsing mean an animation is running, and Expanded and Collapsed are
		/// the resting states; it starts as Expanded. UpdateDisplayedState ignores requests while
		/// either animation state is set.
		/// </summary>
		protected Action status;
		/// <summary>
		/// Fade level from 0 to 255. The collapse animation runs until this drops below zero, and
		/// OnPaint uses it as the alpha of the white it maps transparent pixels to.
		/// </summary>
		protected int alpha;
		/// <summary>
		/// Per-tick change of alpha; with the default 20 steps this is 255 / 20 = 12 when expanding
		/// and -255 / 20 = -12 when collapsing, because integer division truncates.
		/// </summary>
		private int alphaChangeFactor;
		/// <summary>
		/// Pixels added or removed per tick, expandedHeight / animationSteps; for example, 200 / 20
		/// = 10.
		/// </summary>
		private int heightChangeFactor;
		private int backgroundAlpha;

		/// <summary>
		/// Rebuilt by CreateBrush on each PaintDisplayRect; GetExpandedImage reuses the last one
		/// built, so it must not run before the first paint.
		/// </summary>
		private LinearGradientBrush brush;

		private string guid;
		private string toolTip;

		/// <summary>
		/// Stays at -1 until the first collapse. Both UpdateDisplayedState and the ExpandedState
		/// setter record the client height before expandedState becomes false, so a real height is
		/// always stored before an expansion can start.
		/// </summary>
		protected int expandedHeight;

		/// <summary>
		/// Snapshot of the box taken in UpdateDisplayedState; it is set back to null when either
		/// animation finishes.
		/// </summary>
		protected Image AnimationImage;
    
		/// <summary>
		/// Divisor for both the alpha step and the height step; a value of 0 makes
		/// UpdateDisplayedState throw DivideByZeroException.
		/// </summary>
		private int animationSteps;

		/// <summary>
		/// Goes to false at the start of a collapse, but goes back to true only at the end of an
		/// expansion. It therefore stays false for the whole Expanding animation.
		/// </summary>
		private bool expandedState;
		private bool alphaBlending;
		private bool showButtons;
		private Color startColor;
		private Color endColor;
		private Color buttonBorderColor;
		private Color buttonTextColor;
		private Color hotTextColor;
		private string titleText;
		private Font titleFont;
		private Color titleFontColor;
		/// <summary>
		/// The title strip at (0, 0); its height is the floor that the collapse animation shrinks
		/// to.
		/// </summary>
		protected TaskPaneTitle taskPaneTitle1;

		// control is hidden in order to animate.
		protected System.Collections.ArrayList hiddenControls;

		/// <summary>
		/// Counts ticks of the current animation and is reset to 0 in UpdateDisplayedState.
		/// </summary>
		private int animationStepNum;

		/// <summary>
		/// Exposed only through the read-only Groups property; callers change its contents, never
		/// the reference.
		/// </summary>
		private readonly System.Collections.ArrayList groups = new System.Collections.ArrayList();

		/// <summary>
		/// Assigns the same defaults that InitializeComponent has just set, so a new box starts
		/// expanded, with buttons shown and alpha blending on.
		/// </summary>
		public XPTaskBarBox()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();

			expandedState = true;

			alphaBlending = true;

			showButtons = true;
    

			startColor = SystemColors.ActiveCaption;
			endColor = SystemColors.ControlLightLight;

			buttonBorderColor = Color.White;
			buttonTextColor = Color.White;
			hotTextColor = Color.Blue;

			titleText = "Caption";

			titleFont = new Font("Microsoft Sans Serif", 8, FontStyle.Bold);
			titleFontColor = Color.White;
			Invalidate();
		}
    
		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose(bool disposing) 
		{
			if ( disposing ) 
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
			this.components = new System.ComponentModel.Container();
			this.SetStyle( ControlStyles.UserPaint, true );

			this.SetStyle( ControlStyles.AllPaintingInWmPaint, true );

			this.SetStyle( ControlStyles.DoubleBuffer, true );

			this.timer1 = new System.Windows.Forms.Timer(this.components);
			this.toolTip1 = new System.Windows.Forms.ToolTip(this.components);
			this.hiddenControls = new System.Collections.ArrayList();
			this.status = Action.Expanded;
			this.alpha = 0;
			this.alphaChangeFactor = -1;
			this.heightChangeFactor = 0;
			this.backgroundAlpha = 255;
			this.brush = null;
			this.guid = System.Guid.NewGuid().ToString();
			this.toolTip = "";
			this.expandedHeight = -1;
			this.AnimationImage = null;
			this.animationSteps = 20;
			this.expandedState = true;
			this.alphaBlending = true;
			this.showButtons = true;
			this.startColor = System.Drawing.SystemColors.ActiveCaption;
			this.endColor = System.Drawing.SystemColors.ControlLightLight;
			this.buttonBorderColor = System.Drawing.Color.White;
			this.buttonTextColor = System.Drawing.Color.White;
			this.hotTextColor = System.Drawing.Color.Blue;
			this.titleText = "Caption";
			this.titleFont = new System.Drawing.Font("Microsoft Sans Serif", 8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.titleFontColor = System.Drawing.Color.White;
			this.timer1.Tick += new System.EventHandler(this.timer1_Tick);
			this.taskPaneTitle1 = new Dashboard.Windows.Forms.TaskPaneTitle();
			this.SuspendLayout();
			// 
			// toolTip1
			// 
			this.toolTip1.AutoPopDelay = 5000;
			this.toolTip1.InitialDelay = 500;
			this.toolTip1.ReshowDelay = 100;
			// 
			// taskPaneTitle1
			// 
			this.taskPaneTitle1.Cursor = System.Windows.Forms.Cursors.Hand;
			this.taskPaneTitle1.Location = new System.Drawing.Point(0, 0);
			this.taskPaneTitle1.Name = "taskPaneTitle1";
			this.taskPaneTitle1.Size = new System.Drawing.Size(184, 32);
			this.taskPaneTitle1.TabIndex = 0;
			this.taskPaneTitle1.Title = "";
			this.taskPaneTitle1.Paint += new System.Windows.Forms.PaintEventHandler(this.panelTitle_Paint);
			this.taskPaneTitle1.MouseUp += new System.Windows.Forms.MouseEventHandler(this.panelTitle_MouseUp);
			this.taskPaneTitle1.Resize += new System.EventHandler(this.panelTitle_Resize);
			// 
			// XPTaskBarBox
			// 
			this.Controls.Add(this.taskPaneTitle1);
			this.Name = "XPTaskBarBox";
			this.Size = new System.Drawing.Size(184, 64);
			this.ResumeLayout(false);
		}
		#endregion

		#region Public Properties

		/// <summary>
		/// Read at each toggle, so a change only affects the next animation; it must not be 0.
		/// </summary>
		[DefaultValue(20)]
			public int AnimationSteps
		{
			get
			{
				return this.animationSteps;
			}
			set
			{
				this.animationSteps = value;
			}
		}

		/// <summary>
		/// Read-only view of status; XPTaskBarBoxItem checks it for Expanded before hit-testing
		/// items.
		/// </summary>
		[Browsable(false)]
		public Action CurrentStatus
		{
			get
			{
				return this.status;
			}
		}

		[Category("Title"),
			Description("The color used to display the text for the 'hot' View.")]
			public Color HotTextColor
		{
			get 
			{   
				return this.hotTextColor; 
			}
			set 
			{   
				this.hotTextColor = value;      
			}
		}

		[Category("Title"),
			Description("The color used at the start of the color gradient displayed as the background of the title bar.")]
			public Color ButtonTextColor
		{
			get 
			{   
				return this.buttonTextColor; 
			}
			set 
			{   
				this.buttonTextColor = value;      
			}
		}

		[DefaultValue("")]
			public string ToolTip
		{
			get
			{
				return this.toolTip;
			}
			set
			{
				this.toolTip = value;
			}
		}

		[DefaultValue(true)]
			public bool AlphaBlending
		{
			get
			{
				return this.alphaBlending;
			}
			set
			{
				this.alphaBlending = value;
			}
		}

		/// <summary>
		/// When false, no button or chevron is drawn, and a click anywhere on the title toggles the
		/// box; when true, only the right-hand zone toggles it.
		/// </summary>
		[DefaultValue(true)]
			public bool ShowButtons
		{
			get
			{
				return this.showButtons;
			}
			set
			{
				this.showButtons = value;
			}
		}

			/// <summary>
			/// Setting this does not animate or resize the box. It only flips the flag, and when
			/// going from true to false it first stores the current client height as the target for
			/// a later expansion.
			/// </summary>
			public bool ExpandedState
		{
			get
			{
				return this.expandedState;
			}
			set
			{
				if ( expandedState && !value )
					expandedHeight = ClientRectangle.Height;
				expandedState = value;
			}
		}

		/// <summary>
		/// Stored only; the title control receives the text on the next DrawHeader, which runs
		/// during painting.
		/// </summary>
		[Category("Title"),
			Description("The text contained in the title bar.")]
			public string TitleText
		{
			get 
			{   
				return this.titleText; 
			}
			set 
			{   
				this.titleText = value;   
			}
		}

		[Category("Title"),
			Description("The foreground color used to display the title text.")]
			public Color TitleFontColor
		{
			get 
			{   
				return this.titleFontColor; 
			}
			set 
			{   
				this.titleFontColor = value;      
			}
		}

		[Category("Title"),
			Description("The font used to display the title text.")]
			public System.Drawing.Font TitleFont
		{
			get 
			{   
				return this.titleFont; 
			}
			set 
			{
				this.titleFont = value;
			}
		}

		[Category("Title"),
			Description("The color used at the start of the color gradient displayed as the background of the title bar.")]
			public Color StartColor
		{
			get 
			{   
				return this.startColor; 
			}
			set 
			{   
				this.startColor = value;      
			}
		}

		[Category("Title"),
			Description("The color used at the end of the color gradient displayed as the background of the title bar.")]
			public Color EndColor
		{
			get 
			{   
				return this.endColor; 
			}
			set 
			{   
				this.endColor = value;       
			}
		}

		/// <summary>
		/// The link groups the galleries load into the box (cleared and refilled on each load).
		/// </summary>
		[Browsable(false)]
		public System.Collections.IList Groups
		{
			get { return this.groups; }
		}

		public string GUID
		{
			get
			{
				return this.guid;
			}
			set
			{
				this.guid=value;
			}
		}

		#endregion

		#region Paint and Draw Functions

		/// <summary>
		/// Builds a vertical gradient from startColor to endColor. The Rectangle arguments are x,
		/// y, width and height: for an expanded 184 x 200 client this gives (0, 168, 184, 200), so
		/// the gradient starts 32 pixels above the bottom. A collapsed box gives (0, 0, 180, 200).
		/// </summary>
		private void CreateBrush()
		{
			if (  this.expandedState ) 
				brush = new LinearGradientBrush( new Rectangle(this.ClientRectangle.X,
					this.ClientRectangle.Bottom - 32,
					this.ClientRectangle.Width,
					this.ClientRectangle.Bottom),
					this.startColor, 
					this.endColor,
					LinearGradientMode.Vertical);
			else
				brush = new LinearGradientBrush( new Rectangle(this.ClientRectangle.X,
					this.ClientRectangle.Top,
					this.ClientRectangle.Width-4,
					this.ClientRectangle.Bottom),
					this.startColor, 
					this.endColor,
					LinearGradientMode.Vertical);
		}

		/// <summary>
		/// During an animation, or while collapsed, work goes to the snapshot when one exists: its
		/// transparent pixels are faded, or the header and button are redrawn onto it. The body is
		/// then repainted on screen. At rest while expanded, it paints the body and then the title
		/// decorations using the box's own Graphics.
		/// </summary>
		protected override void OnPaint(PaintEventArgs e)
		{
			Graphics g = e.Graphics;

			if ( status == Action.Expanding || status == Action.Collapsing ||
				this.expandedState == false) {
				if ( this.AnimationImage != null ) {
					Graphics aG = Graphics.FromImage(this.AnimationImage);
					// Color equality also compares known-color identity. A value taken from
					// Color.White therefore does not match here; only an opaque white built from
					// ARGB values does.
					if ( this.TitleFontColor == Color.FromArgb(255,255,255,255) ) {
						ImageAttributes ia = new ImageAttributes();
						ColorMap p = new ColorMap();
						// Every fully transparent pixel of the snapshot becomes white at the
						// current alpha; alpha 128, for example, gives half-transparent white.
						p.OldColor = Color.Transparent;
						p.NewColor = Color.FromArgb(alpha,255,255,255);
						ColorMap[] pColorMap = {p};

						ia.SetRemapTable(pColorMap);
						// The snapshot is drawn onto itself through aG, so the remap changes
						// AnimationImage in place.
						aG.DrawImage(this.AnimationImage,
							new Rectangle(ClientRectangle.X, ClientRectangle.Y,
							ClientRectangle.Width, ClientRectangle.Height), 
							0, 0, 
							this.AnimationImage.Width, this.AnimationImage.Height,
							GraphicsUnit.Pixel,
							ia);
						ia.Dispose();
					} 
					else {
						this.DrawHeader( new PaintEventArgs(aG, this.ClientRectangle) );
						if ( this.showButtons == true ) {
							this.DrawViewHeadingButton(aG,this.ClientRectangle.Left, this.ClientRectangle.Top);
						}
					}
					PaintDisplayRect(g);
					aG.Dispose();
				} else {
					PaintDisplayRect(g);
				}
			} else {
				if ( this.expandedState == true ) {
					PaintDisplayRect(g);
					// The title decorations are drawn with the box's Graphics, so the chevron
					// lands in the box's coordinates, which match the title's because the title
					// sits at (0, 0).
					this.panelTitle_Paint(this, new PaintEventArgs(g, this.taskPaneTitle1.ClientRectangle));
				}
			}
		}

		/// <summary>
		/// Runs both as the title's Paint handler and from OnPaint. For a 184-pixel box, the
		/// expanded chevron is centred at (175, 5) and the collapsed button is drawn from (165, 2),
		/// which is Right - 16 - 2 - 1.
		/// </summary>
		private void panelTitle_Paint( object sender, PaintEventArgs e )
		{
			DrawHeader( e );
			if ( this.showButtons == true ) {
				if ( this.expandedState == true ) {
					DrawViewHeadingChevrons( e.Graphics, this.ClientRectangle.Right - m_cintHeadingChevronSpacerRight,
						this.ClientRectangle.Top + m_cintHeadingChevronSpacerTop );
				} else {
					DrawViewHeadingButton( e.Graphics, this.ClientRectangle.Right - m_cintHeadingButtonWidth - m_cintHeadingButtonSpacerTop - 1, this.ClientRectangle.Top + 2);
				}
			}
		}
		
		private void panelTitle_Resize(object sender, EventArgs e)
		{
		}

		/// <summary>
		/// Draws nothing itself: it copies the colors and text into the title control, which paints
		/// its own background.
		/// </summary>
		private void DrawHeader( PaintEventArgs e )
		{
			taskPaneTitle1.EndColor = this.endColor;
			taskPaneTitle1.StartColor = this.startColor;
			taskPaneTitle1.Title = this.titleText;
		}

		/// <summary>
		/// With origin (0, 0), the ten points trace a square from (6, 2) to (14, 14) with a small
		/// tab from x 2 to 6 between y 6 and 10. The last two points repeat the start to close the
		/// outline. When expanded, a vertical line at x 8 from y 6 to 14 is added.
		/// </summary>
		private void DrawViewHeadingButton(Graphics g, int intCurrentX, int intCurrentY )
		{
			System.Drawing.Point[] aptPoints = new System.Drawing.Point[ 10 ];

			aptPoints[0] = new System.Drawing.Point( intCurrentX + m_cintHeadingButtonSpacerTop, intCurrentY + m_cintHeadingButtonSpacerTop + 4 );
			aptPoints[1] = new System.Drawing.Point( intCurrentX + m_cintHeadingButtonSpacerTop + 4, intCurrentY + m_cintHeadingButtonSpacerTop + 4 );
			aptPoints[2] = new System.Drawing.Point( intCurrentX + m_cintHeadingButtonSpacerTop + 4, intCurrentY + m_cintHeadingButtonSpacerTop );
			aptPoints[3] = new System.Drawing.Point( intCurrentX + m_cintHeadingButtonWidth - 2, intCurrentY + m_cintHeadingButtonSpacerTop );
			aptPoints[4] = new System.Drawing.Point( intCurrentX + m_cintHeadingButtonWidth - 2, intCurrentY + m_cintHeadingButtonHeight - 2 );
			aptPoints[5] = new System.Drawing.Point( intCurrentX + m_cintHeadingButtonSpacerTop + 4, intCurrentY + m_cintHeadingButtonHeight - 2 );
			aptPoints[6] = new System.Drawing.Point( intCurrentX + m_cintHeadingButtonSpacerTop + 4, intCurrentY + m_cintHeadingButtonHeight - 2 - 4 );
			aptPoints[7] = new System.Drawing.Point( intCurrentX + m_cintHeadingButtonSpacerTop, intCurrentY + m_cintHeadingButtonHeight - 2 - 4 );
			aptPoints[8] = new System.Drawing.Point( intCurrentX + m_cintHeadingButtonSpacerTop, intCurrentY + m_cintHeadingButtonSpacerTop + 4 );
			aptPoints[9] = new System.Drawing.Point( intCurrentX + m_cintHeadingButtonSpacerTop, intCurrentY + m_cintHeadingButtonSpacerTop + 4 );

			g.DrawLines( new Pen(Brushes.Black), aptPoints );

			if ( this.expandedState == true ) {
				g.DrawLine( new Pen(Brushes.Black), intCurrentX + m_cintHeadingButtonWidth / 2,
					intCurrentY + m_cintHeadingButtonSpacerTop + 4,
					intCurrentX + m_cintHeadingButtonWidth / 2, intCurrentY + m_cintHeadingButtonHeight - 2 );
			}
		
		}

		/// <summary>
		/// A 2-pixel V in buttonBorderColor, 12 pixels wide and 6 deep, with its tip at (x, y + 6).
		/// </summary>
		private void DrawViewHeadingChevrons(Graphics g, int intCurrentX, int intCurrentY )
		{
			System.Drawing.Point[] aptPoints = new System.Drawing.Point[ 3 ];
			Pen p = new Pen(buttonBorderColor);

			p.Width = 2;
		
			aptPoints[ 0 ] = new System.Drawing.Point( intCurrentX - 6, intCurrentY  );
			aptPoints[ 1 ] = new System.Drawing.Point( intCurrentX, intCurrentY + 6 );
			aptPoints[ 2 ] = new System.Drawing.Point( intCurrentX + 6, intCurrentY );

			g.DrawLines( p, aptPoints );
		}

		#endregion

		#region Event Handlers

		/// <summary>
		/// e.X is relative to the title control; because the title sits at the box's origin, it is
		/// compared directly with the box's right edge.
		/// </summary>
		private void panelTitle_MouseUp(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			if ( this.Enabled == false ) return;

			if( this.showButtons == false) 
				UpdateDisplayedState(!expandedState);
			else if ((e.X >= ClientRectangle.Right - m_cintHeadingButtonWidth - 5) )
				UpdateDisplayedState(!expandedState);

		}

		#endregion

		/// <summary>
		/// Returns early if the box is already in the requested state or an animation is running.
		/// It captures a snapshot, then sets status, alpha, the per-tick factors and the timer.
		/// Expanding starts at alpha 0 and shows hidden children through ToggleView, while
		/// collapsing starts at alpha 255 and repaints immediately. For example, expandedHeight 200
		/// with 20 steps moves 10 pixels per tick.
		/// </summary>
		public void UpdateDisplayedState(bool bExpand)
		{
			// During an expansion expandedState is still false, so it is the status check below
			// that blocks a second expand request.
			if (  this.expandedState == bExpand )
				return;
			else if ( status == Action.Collapsing || status == Action.Expanding )
				return;
			else if ( this.CreateGraphics() != null ) {
				this.AnimationImage = new Bitmap(this.Width, this.Height, this.CreateGraphics());

				Graphics ig = Graphics.FromImage(this.AnimationImage);
				this.PaintDisplayRect(ig);
				ig.Dispose();
			}

			// Setup new status
		
			if ( bExpand == true ) {
				status = Action.Expanding;
				alpha = 0;
				alphaChangeFactor = 255 / animationSteps;
				this.heightChangeFactor = expandedHeight / animationSteps;
				this.timer1.Interval = 2;
				timer1.Enabled = true;
			}
			else {

				// The height must be stored before expandedState goes false, because the next
				// expansion uses it as its end height.
				expandedHeight = ClientRectangle.Height;
				//Control will be different to expanded state, so uncheck.
				expandedState = false;
				status = Action.Collapsing;
				alpha = 255;
				alphaChangeFactor = -255 / animationSteps;
				this.heightChangeFactor = expandedHeight / animationSteps;
				timer1.Interval = 2;
				timer1.Enabled = true;
			}
			animationStepNum = 0;
			if ( status == Action.Expanding ) {
				ToggleView();
			}
			else {
				OnPaint(new PaintEventArgs(this.CreateGraphics(), this.Bounds));
			}
		}

		/// <summary>
		/// Affects only direct children whose runtime type is exactly Panel, compared by type name
		/// so that Panel subclasses do not match, or any XPTaskBarBox, including subclasses.
		/// Collapsing hides the visible ones and records them in hiddenControls; expanding shows
		/// again only the controls recorded there.
		/// </summary>
		private void ToggleView()
		{
			foreach ( Control c in this.Controls ) {
				if ( c.GetType().ToString() == "System.Windows.Forms.Panel" ||
					c as XPTaskBarBox != null) {
					if ( status == Action.Collapsing && c.Visible == true ) {
						c.Visible = false;
						this.hiddenControls.Add ( c );
					} else if ( status == Action.Expanding ) {
						if ( this.hiddenControls.Contains ( c ) == true ) {
							c.Visible = true;
						}
					}
				}
			}
		}
		/// <summary>
		/// Body height below the title; for example, 200 - 32 = 168.
		/// </summary>
		protected int PseudoClientHeight
		{
			get
			{
				return this.ClientRectangle.Height - taskPaneTitle1.Height;
			}
		}
		/// <summary>
		/// Collapsing ends on alpha, not on height. With -12 per tick, alpha goes 255, 243, down to
		/// 3 and then -9, so the box shrinks on 22 ticks, never below the title height, and
		/// finishes on the next tick. Expanding grows until the next step would reach
		/// expandedHeight, then snaps to it exactly: from 32 to 200 at 10 per tick it reaches 192
		/// and then ends at 200.
		/// </summary>
		private void timer1_Tick(object sender, System.EventArgs e)
		{
			switch ( status ) {
				case Action.Collapsing:
					if ( alpha >= 0 ) {
						animationStepNum ++;
						alpha = alpha + alphaChangeFactor;
						int ysize = this.ClientRectangle.Height - heightChangeFactor;
						if ( ysize > taskPaneTitle1.Height ) {
							this.Size = new Size(this.ClientRectangle.Width, ysize);
						} else {
							this.Size = new Size(this.ClientRectangle.Width, taskPaneTitle1.Height);
						}
					} else {
						// Leaves alpha and its factor ready for the next expansion, then repaints
						// at once with a new Graphics.
						alpha = 0;
						alphaChangeFactor = 255 / animationSteps;
						status = Action.Collapsed;
						AnimationImage = null;
						timer1.Enabled = false;
						OnPaint(new PaintEventArgs(this.CreateGraphics(), this.Bounds));
					}
					break;
				case Action.Collapsed:
					break;
				case Action.Expanding:
					animationStepNum ++;
					alpha = alpha + alphaChangeFactor;
					int expandSize = this.ClientRectangle.Height + heightChangeFactor;
					if ( expandSize < expandedHeight ) {
						this.Size = new Size(this.ClientRectangle.Width, expandSize);
					} else {
						this.Size = new Size(this.ClientRectangle.Width, expandedHeight);
						alpha = 255;
						status = Action.Expanded;
						timer1.Enabled = false;
						AnimationImage = null;
						// expandedState becomes true only here, at the very end of the expansion.
						this.expandedState = true;
					}
					break;
				case Action.Expanded:
					break;
			}
			// Redraws only while an animation is still running.
			if ( status == Action.Expanding ||  status == Action.Collapsing ) {
				this.Invalidate();
			}
            }

		/// <summary>
		/// Renders the header and the body gradient into a bitmap that is Width wide and
		/// PseudoClientHeight high. It needs a brush from an earlier PaintDisplayRect, and a box no
		/// taller than its title gives a height of 0 or less, which the Bitmap constructor rejects
		/// with ArgumentException.
		/// </summary>
		internal Image GetExpandedImage() 
		{
			Bitmap newBitmap = new Bitmap(this.Width, this.PseudoClientHeight);

			Graphics estGraphics = Graphics.FromImage(newBitmap);
			this.DrawHeader( new PaintEventArgs( estGraphics, this.ClientRectangle ) );
			if ( this.expandedState == true)
				estGraphics.FillRectangle(brush, this.ClientRectangle.X+4, this.ClientRectangle.Top + 32,
					ClientRectangle.Width-4, ClientRectangle.Height - 32);
			else  {
				estGraphics.FillRectangle(brush, this.ClientRectangle.X+4, this.ClientRectangle.Top + 32,
										ClientRectangle.Width-4, -32);
			}
			// reset internal property

			this.backgroundAlpha = 255;
			return newBitmap;
		}
		/// <summary>
		/// Runs when there is no snapshot, when the box is expanded, or during an animation. It
		/// rebuilds the brush and updates the header, then stops there if the box is collapsed or
		/// collapsing. When expanded, the body is filled 4 pixels in from the left and 32 pixels
		/// below the top, which matches the title's designer height: a 184 x 200 client is filled
		/// at (4, 32, 180, 168).
		/// </summary>
		protected void PaintDisplayRect(Graphics g)
		{
			if ( AnimationImage == null || expandedState == true || status == Action.Expanding
				|| status == Action.Collapsing ) 
			{
				CreateBrush();
				this.DrawHeader( new PaintEventArgs( g, this.ClientRectangle ) );

				if ( status == Action.Collapsed || status == Action.Collapsing )
					return;
				if ( this.expandedState == true) 
				{
					g.FillRectangle(brush, this.ClientRectangle.X+4, this.ClientRectangle.Top + 32,
						ClientRectangle.Width-4,
						ClientRectangle.Height - 32);
				}
				else 
				{
					g.FillRectangle(brush, this.ClientRectangle.X+4, 32,
						ClientRectangle.Width-4,
						-32);
				}
			}
		}
	}
}
