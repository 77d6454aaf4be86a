/*
 * Draws a collapsible page header with a tiled coloured bar, a caption, an optional image and two
 * round buttons, and turns mouse clicks into collapse toggles or Remove and AutoArrange events.
 * Bitmaps, image lists, the caption font and the background brush are static, loaded once by the
 * static constructor and shared by every Page, so recolouring BgBrush touches all instances.
 * Property setters store their value and invalidate the client area, and OnPaint then redraws
 * everything because background painting is suppressed. Button positions in DrawButton and the
 * circle tests in OnMouseUp and OnMouseMove all derive from MinimumPageHeight and must stay in
 * step.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using System.Reflection;

namespace DORLEVIA
{
	/// <summary>
	/// Summary description for Page.
	/// </summary>
	[DefaultProperty("Caption"), Designer ("System.Windows.Forms.Design.ParentControlDesigner"), DefaultEvent("AutoArrange")]
	public partial class Page : System.Windows.Forms.UserControl
	{
		private System.ComponentModel.IContainer components = null;
		/// <summary>
		/// Handlers receive only the raising Page and no event arguments.
		/// </summary>
		public delegate void AutoArrangeEventHandler(object sender);
		private AutoArrangeEventHandler AutoArrangeEvent;
		public delegate void RemoveEventHandler(object sender);
		private RemoveEventHandler RemoveEvent;

		/// <summary>
		/// Besides clamping Height, this is the header band size used for button positions, hit
		/// circles and the bar's diagonal edges.
		/// </summary>
		private const int MinimumPageHeight	= 30;
		/// <summary>
		/// Indexed by (int)Style. Each bitmap is read as a column of square tiles, so a 10-wide by
		/// 40-tall bitmap counts as 4 tiles.
		/// </summary>
		private static System.Drawing.Bitmap[] imgBar;
		private static ImageList imlCross;
		private static ImageList imlUpArrow;
		private static ImageList imlDownArrow;
		/// <summary>
		/// Static, so every Page paints through the same brush object.
		/// </summary>
		private static SolidBrush BgBrush;
		private static System.Drawing.Font CaptionFont;

		public enum eStyle
		{
			/// <summary>
			/// Values run from 0 to 6 and are used directly as imgBar indexes, so each member needs
			/// a bitmap at that position.
			/// </summary>
			Blue=0,DirtyBlue,DirtyGreen,Green,Orange,Red,Violet,
		}
		private eStyle m_Style = DORLEVIA.Page.eStyle.Blue;
		private bool m_ButtonsVisible = true;
		private int m_Height = 0;
		private System.Drawing.Image m_img = null;
		private string m_Caption = "";
		private string m_PageID = "";
		/// <summary>
		/// Matches the Style setter's formula for Blue: a red channel of 16 + 18 * 0 = 16.
		/// </summary>
		private System.Drawing.SolidBrush m_TextBrush = new SolidBrush(Color.FromArgb(16,0,8));
		private enum eArrowState
		{
			Up,
			Down
		}
		/// <summary>
		/// Up means expanded and Down means collapsed, as IsCollapsed reads it.
		/// </summary>
		private eArrowState m_ArrowState = DORLEVIA.Page.eArrowState.Up;

		/// <summary>
		/// Explicit accessors over a private delegate field, so OnAutoArrange can invoke the field
		/// directly.
		/// </summary>
		public event AutoArrangeEventHandler AutoArrange
		{
			add {AutoArrangeEvent+=value;}
			remove {AutoArrangeEvent-=value;}
		}

		public event RemoveEventHandler Remove
		{
			add {RemoveEvent+=value;}
			remove {RemoveEvent-=value;}
		}
		
		protected virtual void OnAutoArrange() 
		{
			// The field stays null until someone subscribes, so the check avoids calling a null
			// delegate.
			if (AutoArrangeEvent != null)
				AutoArrangeEvent(this);
		}
		
		protected virtual void OnRemove() 
		{
			if (RemoveEvent != null)
				RemoveEvent(this);
		}

		/// <summary>
		/// Runs once, before the first Page is created, and fills the shared statics.
		/// </summary>
		static Page()
		{
			imgBar = GetBitmaps();
			BgBrush = new SolidBrush(Color.Purple);
			CaptionFont = new System.Drawing.Font("Microsoft Sans Serif", 9F, FontStyle.Bold, GraphicsUnit.World);

			System.Resources.ResourceManager resources = new System.Resources.ResourceManager("WCL.Resources", Assembly.GetExecutingAssembly());

			imlCross = new ImageList();
			imlCross.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("cross.ImageStream")));
			imlCross.TransparentColor = System.Drawing.Color.Transparent;

			imlUpArrow = new ImageList();
			imlUpArrow.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("UpArrow.ImageStream")));
			imlUpArrow.TransparentColor = System.Drawing.Color.Transparent;

			imlDownArrow = new ImageList();
			imlDownArrow.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("DownArrow.ImageStream")));
			imlDownArrow.TransparentColor = System.Drawing.Color.Transparent;
		}
 
		public Page()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();

			// With AllPaintingInWmPaint, double buffering and an empty OnPaintBackground, each
			// frame is composed in OnPaint alone. ResizeRedraw repaints after size changes, and
			// UserMouse routes mouse input to this control's own overrides.
			this.DoubleBuffered = true;
			this.SetStyle(ControlStyles.AllPaintingInWmPaint,true);
			this.SetStyle(ControlStyles.ResizeRedraw,true);
			this.SetStyle(ControlStyles.Selectable,true);
			this.SetStyle(ControlStyles.UserMouse,true);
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
			// 
			// Page
			// 
			this.Name = "Page";
			this.Size = new System.Drawing.Size(160, 232);
		}
		#endregion

		[DefaultValue("")]
		public bool IsCollapsed
		{
			get
			{
				return m_ArrowState == eArrowState.Down;
			}
			set
			{
				if (value)
					m_ArrowState = eArrowState.Down;
				else
					m_ArrowState = eArrowState.Up;

				// Only the arrow state and the drawing change here; Height is left as it is.
				Invalidate(new Rectangle(0,0,this.Width,this.Height));
			}
		}

		[DefaultValue("")]
		public string PageID
		{
			get
			{
				return m_PageID;
			}
			set
			{
				m_PageID = value;
			}
		}

		[DefaultValue("")]
		public string Caption
		{
			get
			{
				return m_Caption;
			}
			set
			{
				m_Caption = value;
				Invalidate(new Rectangle(0,0,this.Width,this.Height));
			}
		}

		[DefaultValue(true)]
		public bool ShowButtons
		{
			get
			{
				return m_ButtonsVisible;
			}
			set
			{
				m_ButtonsVisible = value;
				Invalidate(new Rectangle(0,0,this.Width,this.Height));
			}
		}

		[DefaultValue(eStyle.Blue)]
		public eStyle Style
		{
			get
			{
				return m_Style;
			}
			set
			{
				m_Style			= value;
				// The red channel grows 18 per style: Blue gives 16 and Violet (6) gives 16 + 108
				// = 124, so it stays within 0..255.
				m_TextBrush		= new SolidBrush(Color.FromArgb(16+18*(int)m_Style,0,8));
				// This recolours the shared static brush, not a per-instance one.
				BgBrush.Color	= Color.LightYellow;
				Invalidate(new Rectangle(0,0,this.Width,this.Height));
			}
		}

		protected override void OnResize(EventArgs e)
		{
			// Setting Height raises another resize. That nested call passes the check because 30
			// is not below 30.
			if (this.Height < MinimumPageHeight)
				this.Height = MinimumPageHeight;

			base.OnResize(e);
			Invalidate(new Rectangle(0,0,this.Width,this.Height));
		}

		protected override void OnPaintBackground(PaintEventArgs pevent)
		{
			// No need to paint background here, since it is fully filled by OnPaint
		}
		
		private void DrawButton(Graphics DC, bool bIsCross, bool IsHover)
		{
			Rectangle	RectArrowBtn;

			// Cross: 21x21 at x = Width - 26, y = 4, so a 160-wide page puts it at x 134. Arrow:
			// fixed at x 34.
			if (bIsCross)
				RectArrowBtn = new Rectangle(this.ClientSize.Width-MinimumPageHeight+4, 4, 21, 21);
			else
				RectArrowBtn = new Rectangle(MinimumPageHeight+4, 4, 21, 21);

			// bullet is not draw, so no flicker
			if (!DC.IsVisible(RectArrowBtn.Left,RectArrowBtn.Top,RectArrowBtn.Right,RectArrowBtn.Bottom)) 
				return; 

			// Image 0 is the normal state and image 1 the hover state. The cross is offset 2
			// pixels inside its box, the arrows 1 pixel.
			if (bIsCross)
				imlCross.Draw(DC, 2+RectArrowBtn.X, 2+RectArrowBtn.Y, IsHover?1:0);
			else
				if (m_ArrowState ==eArrowState.Down)
					imlDownArrow.Draw(DC, 1+RectArrowBtn.X, 1+RectArrowBtn.Y, IsHover?1:0);
				else
					imlUpArrow.Draw(DC, 1+RectArrowBtn.X, 1+RectArrowBtn.Y, IsHover?1:0);
		}
 
		protected override void OnPaint(PaintEventArgs e)
		{
			Rectangle	Border			= new Rectangle(0,0,this.ClientSize.Width,this.ClientSize.Height);
			Graphics	DC				= e.Graphics;
			int			ImgBarWidth		= imgBar[(int)Style].Size.Width;
			// Tile count is the bitmap height divided by its width, using integer division.
			int			NumberOfBitmaps	= imgBar[(int)Style].Size.Height/imgBar[(int)Style].Size.Width;
			int			x;
			int			y;
			int			x0;
			int			y0;

			#region Paint background
			BgBrush.Color	= Color.LightYellow;
			// Only the invalidated clip rectangle is filled, not the whole control.
			DC.FillRectangle(BgBrush,e.ClipRectangle); 
			#endregion

			#region Draw Bar
			DC.DrawLine(Pens.White,0,0,this.ClientSize.Width, 0);
			DC.DrawLine(Pens.White,1,1,MinimumPageHeight-1,1);
			// Runs ImgBarWidth + 1 times, from x0 = 29 up to 29 + ImgBarWidth. Each column gets a
			// white vertical line whose length shrinks as x0 grows, mirrored at the right edge
			// through xf, which forms the sloped white corners of the bar.
			for (x0=MinimumPageHeight-1;x0-MinimumPageHeight<ImgBarWidth;x0++)
			{
				DC.DrawLine(Pens.White,x0,0,x0,MinimumPageHeight-x0+MinimumPageHeight-1);
				int xf = ClientSize.Width-(x0-MinimumPageHeight)-1;
				DC.DrawLine(Pens.White,xf,0,xf,MinimumPageHeight-x0+MinimumPageHeight-1);
				DC.DrawLine(Pens.White,x0,MinimumPageHeight-x0+MinimumPageHeight-1+1,MinimumPageHeight-1,MinimumPageHeight-1);
			}
			// After the loop x0 is one past its last value; stepping back gives the horizontal
			// inset used for the tiles. With ImgBarWidth 10 that is 39.
			x0--;
			y = imgBar[(int)Style].Size.Width-1;
			// Walks the tile rows from the last to the first, drawing each row's lines downward in
			// y.
			for (y0 = NumberOfBitmaps-1;y0>=0;y0--)
			{
				for (; y>=y0*(imgBar[(int)Style].Size.Width-1);y--)
				{
					x = this.ClientSize.Width-2*x0;
					// Tiles are laid side by side from x0 across Width - 2*x0 pixels, stepping one
					// tile width at a time.
					for (x=0;x<this.ClientSize.Width-2*x0;x+=ImgBarWidth)
						DC.DrawImageUnscaled(imgBar[(int)Style],x+x0,y-y0*(imgBar[(int)Style].Size.Width-1));
						if (x>this.ClientSize.Width-2*x0)
						DC.DrawImage(imgBar[(int)Style],x+x0,y-ImgBarWidth-x0*(imgBar[(int)Style].Size.Width-1),new Rectangle(0,0,ClientSize.Width-(x-ImgBarWidth)-2*x0,ImgBarWidth),GraphicsUnit.Pixel);
				
					if (y>=imgBar[(int)Style].Size.Width)
						DC.DrawLine(Pens.White,y0,y-y0*(imgBar[(int)Style].Size.Width-1),y0,y-y0*(imgBar[(int)Style].Size.Width-1));
					DC.DrawLine(Pens.White,x0-y0,y-y0*(imgBar[(int)Style].Size.Width-1),x0-y0,y-y0*(imgBar[(int)Style].Size.Width-1));
				}
				DC.DrawLine(Pens.White,this.ClientSize.Width-1,y-y0*(imgBar[(int)Style].Size.Width-1),this.ClientSize.Width-1,y-y0*(imgBar[(int)Style].Size.Width-1));
			}
			#endregion

			// Draw Image and text
			if (this.m_img != null)
			{
				// With an empty caption the image sits at (5, 5), (30 - 20) / 2; otherwise at (15,
				// 15).
				DC.DrawImageUnscaled(this.m_img,(string.IsNullOrEmpty(this.Caption)?MinimumPageHeight-20:MinimumPageHeight)/2,(string.IsNullOrEmpty(this.Caption)?MinimumPageHeight-20:MinimumPageHeight)/2);
			}
			if (this.Text != null)
			{
				// Caption starts at x 33, right of the arrow area, at y 7. It moves up to y 6 when
				// the font height is exactly 16.
				DC.DrawString(this.Caption,CaptionFont,this.m_TextBrush, new Point(3+MinimumPageHeight,7-(CaptionFont.Height==MinimumPageHeight-14?1:0)));
			}

			#region Paint Bullets
			// The arrow is drawn first, then the cross. Both are drawn in their non-hover state.
			if (m_ButtonsVisible)
			{
				DrawButton(DC,false,false);
				DrawButton(DC,true,false);
			}
			#endregion
		}

		/// <summary>
		/// A double-click anywhere toggles collapse. A single click tests circles of radius 15
		/// (squared 225) around (width-30, 15) for the cross and (44, 15) for the arrow, checking
		/// the cross first. A click anywhere else raises AutoArrange.
		/// </summary>
		protected override void OnMouseUp(MouseEventArgs e)
		{
			// The whole client area is repainted on every button release, whatever was hit.
			Invalidate(new Rectangle(0,0,ClientSize.Width,ClientSize.Height));
			// A double click toggles collapse anywhere on the control, before any button test.
			if (e.Clicks>1)
				ToggleHeight();
			else
			{
				bool bCross = (e.X-ClientSize.Width+MinimumPageHeight)*(e.X-ClientSize.Width+MinimumPageHeight)+(e.Y-MinimumPageHeight/2)*(e.Y-MinimumPageHeight/2)<MinimumPageHeight/2*MinimumPageHeight/2;
				bool bArrow = (e.X-MinimumPageHeight-14)*(e.X-MinimumPageHeight-14)+(e.Y-MinimumPageHeight/2)*(e.Y-MinimumPageHeight/2)<MinimumPageHeight/2*MinimumPageHeight/2;
				if (bCross)
					OnRemove();
				else if (bArrow)
					ToggleHeight();
				else
					OnAutoArrange();
			}
		}

		protected override void OnMouseMove(MouseEventArgs e)
		{
			// Uses the same two circle tests as OnMouseUp: a hand cursor over either button, a
			// move cursor elsewhere.
			if ( (e.X-ClientSize.Width+MinimumPageHeight)*(e.X-ClientSize.Width+MinimumPageHeight)+(e.Y-MinimumPageHeight/2)*(e.Y-MinimumPageHeight/2)<MinimumPageHeight/2*MinimumPageHeight/2 ||
				(e.X-MinimumPageHeight-14)*(e.X-MinimumPageHeight-14)+(e.Y-MinimumPageHeight/2)*(e.Y-MinimumPageHeight/2)<MinimumPageHeight/2*MinimumPageHeight/2)
				Cursor = Cursors.Hand;
			else
				Cursor = Cursors.SizeAll;
			// Repaints the whole control on every mouse move.
			Invalidate(new Rectangle(0,0,ClientSize.Width,ClientSize.Height));
		}

		protected override void OnMouseLeave(EventArgs e)
		{
			Invalidate(new Rectangle(0,0,ClientSize.Width,ClientSize.Height));
		}

		/// <summary>
		/// Goes through IsCollapsed so the arrow state change also triggers a repaint.
		/// </summary>
		private void ToggleHeight()
		{
			if (m_ArrowState == eArrowState.Down)
			{
				IsCollapsed = false;
			}
			else
			{
				IsCollapsed = true;
			}

		}
	}
}

#region **** PanelWithBorder ****
namespace CustomControls
{
	public class PanelWithBorder : System.Windows.Forms.Panel
	{
		/// <summary>
		/// Static, so every PanelWithBorder shares this one pen.
		/// </summary>
		private static Pen PenBorder			= new Pen(Color.FromArgb(221,153,255));

		public PanelWithBorder()
		{
		}

		/// <summary>
		/// The outline runs from (0,0) to (Width-1, Height-1). A 100x50 panel gives corners (0,0)
		/// and (99,49).
		/// </summary>
		protected override void OnPaintBackground(PaintEventArgs pevent)
		{
			// The base background is painted first so the outline ends up on top of it.
			base.OnPaintBackground (pevent);

			Point BaseCorner = Point.Add(System.Drawing.Point.Empty, new Size(0,0));
			// Subtracting 1 keeps the right and bottom edges inside the control, because the last
			// pixel index is Size - 1.
			Size Extent = Size.Add(this.Size,new Size(-1,-1)); 
			// Five points trace the four corners and return to the start to close the outline.
			pevent.Graphics.DrawLines (PenBorder,new Point[]{ BaseCorner, Point.Add(BaseCorner, new Size (Extent.Width, 0)), Point.Add(BaseCorner, Extent), Point.Add(BaseCorner, new Size (0, Extent.Height)), BaseCorner});
		}
	}
}
#endregion
