/*
 * Extends the collapsible box with a list of clickable rows under the title. Items are stored in
 * the taskItems ArrayList and are reached through the nested TaskItemCollection, whose Changed
 * event triggers FitItems to resize the box. Painting first lets the base box draw, then DrawItems
 * shades each item and DrawItem lays out its Bounds and draws its image and text. Mouse moves
 * hit-test those Bounds to set the hovered item, and mouse-ups over an item raise ItemClick, so
 * hit-testing always uses the layout from the last paint.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Collections;
using System.Windows.Forms;
using System.Drawing;

namespace Dashboard.Windows.Forms
{
	public class XPTaskBarBoxItem : Dashboard.Windows.Forms.XPTaskBarBox
	{
		#region Events

		/// <summary>
		/// Raised from OnMouseUp with the box as sender, and only while the box is at rest in the
		/// Expanded status.
		/// </summary>
		public event Dashboard.Windows.Forms.ItemClickEventHandler ItemClick;

		#endregion
		#region Variable Declarations

		/// <summary>
		/// This is a view over taskItems and keeps no storage of its own.
		/// </summary>
		private TaskItemCollection taskItemCollection;
		/// <summary>
		/// The only storage for the items; TaskItemCollection reads and writes it through its owner
		/// reference.
		/// </summary>
		private ArrayList taskItems;

		/// <summary>
		/// The item under the mouse, or null when there is none; it gets an underline and a lighter
		/// background. Mouse moves set it, and leaving the control clears it.
		/// </summary>
		private TaskItem activeTaskItem;
		private System.Windows.Forms.ToolTip exToolTip1;
		private System.ComponentModel.IContainer components;
		/// <summary>
		/// The designer fills it with 24 x 24 images from the resources; it may be replaced or set
		/// to null, in which case no images are drawn.
		/// </summary>
		private System.Windows.Forms.ImageList imageList;
		#endregion
		#region Constructors and Destructors

		public XPTaskBarBoxItem()
		{
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();
			this.taskItems = new ArrayList();
			this.taskItemCollection = CreateItemCollection();
			// Every change to the item list refits the box height through FitItems.
			this.taskItemCollection.Changed += (sender, e) => FitItems();
		}

		/// <summary>
		/// The height of an item's row: its image or its text, whichever is higher.
		/// </summary>
		private int RowHeight
		{
			// For example, 24-pixel images with a 13-pixel font give 24 + 4 = 28; with no image
			// list the row height is the font height plus 4.
			get { return Math.Max(imageList != null ? imageList.ImageSize.Height : 0, Font.Height) + 4; }
		}

		/// <summary>
		/// Makes the box as high as its rows, below the title and above the 32-pixel band of the
		/// body's gradient at the bottom, so that no item lies in the band.
		/// </summary>
		private void FitItems()
		{
			// For example, a 32-pixel title with three 28-pixel rows gives 32 + 4 + 84 + 32 = 152.
			// Changes made while collapsed, or during an expansion when ExpandedState is still
			// false, leave the height unchanged.
			if (ExpandedState) Height = taskPaneTitle1.Height + 4 + taskItems.Count * RowHeight + 32;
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

		#endregion
		#region Component Designer generated code
		/// <summary> 
		/// Required method for Designer support - do not modify 
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(XPTaskBarBoxItem));
			this.imageList = new System.Windows.Forms.ImageList(this.components);
			// 
			// imageList
			// 
			this.imageList.ImageSize = new System.Drawing.Size(24, 24);
			this.imageList.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageList.ImageStream")));
			this.imageList.TransparentColor = System.Drawing.Color.Transparent;
		}
		#endregion
		#region Properties

		/// <summary>
		/// The setter neither refits nor repaints, so a new image size only takes effect at the
		/// next FitItems and paint.
		/// </summary>
		public System.Windows.Forms.ImageList ImageList
		{
			get
			{
				return this.imageList;
			}
			set
			{
				this.imageList = value;
			}
		}

		/// <summary>
		/// The title text of the box.
		/// </summary>
		public string Caption
		{
			get { return this.TitleText; }
			set { this.TitleText = value; }
		}

		public Image ImageAdded { get; set; }
		public Image ImageRemoved { get; set; }
		public TaskItemOptions Options { get; set; }
		public GroupStyle Style { get; set; }

		/// <summary>
		/// Content serialization makes the designer write out the items themselves; the getter
		/// always returns the same collection.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("The set of properties to be edited with CollectionEditor.")]
		public TaskItemCollection TaskItems
		{

			get
			{
				return this.taskItemCollection;
			}
		}

		#endregion

		#region Protected Methods

		/// <summary>
		/// The returned collection is bound to this box and reads this box's taskItems.
		/// </summary>
		protected TaskItemCollection CreateItemCollection()
		{
			return new TaskItemCollection(this);
		}



		#endregion
		#region Protected Mouse/Keyboard Event Overrides

		/// <summary>
		/// Clears the hover highlight only while expanded or expanding; in other states
		/// base.OnMouseLeave is skipped, so MouseLeave subscribers are not told.
		/// </summary>
		protected override void OnMouseLeave(EventArgs e)
		{
			switch (status )
			{
				case Action.Expanded :
				case Action.Expanding :
			  
					activeTaskItem = null;

					base.OnMouseLeave (e);

					Invalidate();
					break;
				default:
					break;
			}
		}

    
		/// <summary>
		/// A click over an item raises ItemClick instead of the base MouseUp, so MouseUp
		/// subscribers do not see item clicks. Clicks on the title go to the title control's own
		/// handler instead.
		/// </summary>
		protected override void OnMouseUp(MouseEventArgs e)
		{

			if ( Enabled == true)
			{
				if ( CurrentStatus == Action.Expanded )
				{
					TaskItem itemUnderMouse;

					if ( IsMouseOverAnyItem(e, out itemUnderMouse) )
					{
						FireItemClick(itemUnderMouse);
					}
					else
					{
						base.OnMouseUp( e );
					}
				}
				else
				{
					base.OnMouseUp( e );
				}
			}
			else
			{
				base.OnMouseUp( e );
			}
		}

		/// <summary>
		/// Re-hit-tests and repaints on every move while expanded or expanding, so the underline
		/// follows the mouse.
		/// </summary>
		protected override void OnMouseMove(MouseEventArgs e)
		{
			switch (status )
			{
				case Action.Expanded :
				case Action.Expanding :
					TaskItem itemUnderMouse;

					if ( IsMouseOverAnyItem(e, out itemUnderMouse ) )
					{
						activeTaskItem = itemUnderMouse;
					}
					else
					{
						activeTaskItem = null;
					}

					base.OnMouseMove (e);
				
					Invalidate();
					break;
				default:
					base.OnMouseMove(e);
					break;
			}

		}

		protected override void OnPaint(PaintEventArgs e)
		{
			Graphics g;

			g = e.Graphics;

			// The base paint draws the box; the extra passes below cover animation frames.
			base.OnPaint (e);

			if ( status == Action.Expanding || status == Action.Collapsing ) {
				if ( this.ExpandedState == false && this.AnimationImage != null ) 
				{
					PaintDisplayRect(g);
				}
				else
					base.OnPaint (e);
			}

			// Items are drawn only when the box is expanded or expanding, so they vanish as soon
			// as a collapse starts.
			switch (status )
			{
				case Action.Expanded :
				case Action.Expanding :
					DrawItems (g);
					break;
			}
		}
		#endregion
		#region Private Support Methods
		
		private void FireItemClick(TaskItem item)
		{
			if ( ItemClick != null )
				ItemClick(this, item);
		}

		/// <summary>
		/// Returns the first item in list order whose last painted Bounds contain the point.
		/// </summary>
		private bool IsMouseOverAnyItem(MouseEventArgs e, out TaskItem itemUnderMouse)
		{
			bool blReturnValue = false;

			itemUnderMouse = null;

			foreach (TaskItem item in this.taskItemCollection.InnerArray)
			{
				if (item.Bounds.Contains(e.X, e.Y))
				{
					itemUnderMouse = item;

					blReturnValue = true;

					break;
				}
			}

			return blReturnValue;
		}

		/// <summary>
		/// Background shade per item: the hovered item uses alpha 25, other items alternate 0 and 1
		/// by index. Blending Navy over Black at 25 gives (0, 0, 12), at 1 gives black, and with
		/// AlphaBlending off every item gets Navy. The text brush is StartColor. IndexOf finds the
		/// first occurrence, so a duplicate item takes the parity of its first copy.
		/// </summary>
		private void DrawItems (Graphics g)
		{
			int opacity;


			foreach (TaskItem item in this.taskItemCollection.InnerArray) {
				if (object.ReferenceEquals(item,activeTaskItem))
				{
					opacity = 25;
				}
				else
				{
					if ( this.taskItemCollection.InnerArray.IndexOf(item) % 2 != 0 )
						opacity = 0;
					else
						opacity = 1;
				}
				item.BackColor = CalculateColor (Color.Navy, Color.Black, opacity);
			}

			Brush handlePeaksBrush = new SolidBrush(this.StartColor);
			Brush itemBackGroundBrush = new SolidBrush(this.EndColor);

			foreach (TaskItem item in this.taskItemCollection.InnerArray)
			{
				DrawItem (g, item, handlePeaksBrush);
			}

			handlePeaksBrush.Dispose ();
			itemBackGroundBrush.Dispose ();
		}

		/// <summary>
		/// Lays the item out as its row under the title (rows as high as the images) and draws
		/// its image and text; the hovered item is underlined.
		/// </summary>
		private void DrawItem(Graphics g, TaskItem item, System.Drawing.Brush textBrush)
		{
			// For example, with a 32-pixel title and 28-pixel rows, index 2 has top 32 + 4 + 56 =
			// 92; the image goes at (8, 94), and the text starts at x 36 and is cut with an
			// ellipsis at Bounds.Right. A duplicate item shares the row of its first copy. The
			// image is drawn only for an index within the list, and each call creates and disposes
			// its own font.
			Size imageSize = imageList != null ? imageList.ImageSize : Size.Empty;
			int rowHeight = RowHeight;
			int top = taskPaneTitle1.Height + 4 + this.taskItemCollection.InnerArray.IndexOf(item) * rowHeight;
			item.Bounds = new RectangleF(4, top, ClientRectangle.Width - 8, rowHeight);

			if (imageList != null && item.ImageIndex >= 0 && item.ImageIndex < imageList.Images.Count)
				imageList.Draw(g, 8, top + 2, item.ImageIndex);

			Font font = item.Font != null ? item.Font : this.Font;
			RectangleF textRect = new RectangleF(12 + imageSize.Width, top, item.Bounds.Right - 12 - imageSize.Width, rowHeight);
			using (Font textFont = new Font(font, object.ReferenceEquals(item, activeTaskItem) ? font.Style | FontStyle.Underline : font.Style))
			using (StringFormat format = new StringFormat(StringFormatFlags.NoWrap))
			{
				format.LineAlignment = StringAlignment.Center;
				format.Trimming = StringTrimming.EllipsisCharacter;
				g.DrawString(item.Text, textFont, textBrush, textRect, format);
			}
		}

		/// <summary>
		/// Blends front over back with the front alpha and returns an opaque color; _alpha must be
		/// between 0 and 255, since Color.FromArgb rejects other values. For example, Navy (0, 0,
		/// 128) at 25 over Black gives blue 128 / 255 * 25 / 255 * 255, which truncates to 12.
		/// </summary>
		protected Color CalculateColor( Color front, Color back, int _alpha )
		{
			int a = this.AlphaBlending == false ? 255 : _alpha;

			Color frontColor = Color.FromArgb( a, front );

			Color backColor = Color.FromArgb( 255, back );

			float frontRed		= frontColor.R / 255.0f;
			float frontGreen	= frontColor.G / 255.0f;
			float frontBlue		= frontColor.B / 255.0f;
			float backRed		= backColor.R / 255.0f;
			float backGreen		= backColor.G / 255.0f;
			float backBlue		= backColor.B / 255.0f;
			float frontAlpha	= frontColor.A / 255.0f;

			float fRed = ( frontRed * frontAlpha ) + ( backRed * ( 1 - frontAlpha ) );
			float fGreen = ( frontGreen * frontAlpha ) + ( backGreen * ( 1 - frontAlpha ) );
			float fBlue = ( frontBlue * frontAlpha ) + ( backBlue * ( 1 - frontAlpha ) );

			// Clamps each channel to the 0 to 1 range before it is scaled back to 0 to 255.
			fRed = fRed > 0 ? fRed : 0;
			fGreen = fGreen > 0 ? fGreen : 0;
			fBlue = fBlue > 0 ? fBlue : 0;

			fRed = fRed < 1.0f ? fRed : 1.0f;
			fGreen = fGreen < 1.0f ? fGreen : 1.0f;
			fBlue = fBlue < 1.0f ? fBlue : 1.0f;

			return Color.FromArgb( (int)( fRed * 255 ), (int)( fGreen * 255 ), ( int )( fBlue * 255 ) );
		}

		#endregion

    #region Task Item Collection

    /// <summary>
    /// IList wrapper over the owner's taskItems, and every mutation raises Changed. Add accepts any
    /// object, but the typed indexer, the enumerator and the drawing loops cast to TaskItem, which
    /// throws InvalidCastException for anything else.
    /// </summary>
    public class TaskItemCollection : IList

    {

        #region Events

        /// <summary>
        /// Raised with the owner box as sender after each successful mutation; a call that throws
        /// returns before the event is raised.
        /// </summary>
        public event EventHandler Changed;

        #endregion

        

        #region Variable Declarations

        private XPTaskBarBoxItem owner;

        #endregion



        #region Constructor

        public TaskItemCollection(XPTaskBarBoxItem owner)

        {

            this.owner = owner;

        }

        #endregion



        #region Properties

        /// <summary>
        /// The owner's live list; changes made directly through it do not raise Changed.
        /// </summary>
        internal ArrayList InnerArray

        {

            get 

            { 

                return this.owner.taskItems; 

            }

        }

        #endregion



        #region Methods

        public void OnChanged()

        {

            if ( null != this.Changed )

            {

                this.Changed( this.owner, EventArgs.Empty );

            }

        }

        /// <summary>
        /// An index outside the list throws ArgumentOutOfRangeException from ArrayList.
        /// </summary>
        public TaskItem this[ int index ]

        {

            get

            {

                return ( TaskItem )this.owner.taskItems[ index ];

            }

            set

            {

                this.owner.taskItems[ index ] = value;

                this.OnChanged();

            }

        }



        public void Add( object item )

        {

            this.owner.taskItems.Add( item );

            this.OnChanged();

        }



        /// <summary>
        /// Adds the whole batch and raises Changed only once; a null array makes ArrayList throw
        /// ArgumentNullException.
        /// </summary>
        public void AddRange( object[] items )

        {

            this.owner.taskItems.AddRange( items );

            this.OnChanged();

        }



        object IList.this[ int index ]

        {

            get

            {

                return this.owner.taskItems[ index ];

            }

            set

            {

                this.owner.taskItems[ index ] = value;

                this.OnChanged();

            }

        }



        /// <summary>
        /// Changing the list during enumeration makes the ArrayList enumerator throw
        /// InvalidOperationException.
        /// </summary>
        public System.Collections.IEnumerator GetEnumerator()

        {

            foreach( TaskItem item in this.owner.taskItems)

            {

                yield return item;

            }

        }

        public int Count 

        {

            get

            {

                return this.owner.taskItems.Count;

            }

        }



        public void RemoveAt( int index )

        {

            this.owner.taskItems.RemoveAt( index );

            this.OnChanged();

        }



        /// <summary>
        /// Removes only the first equal item; Changed is raised even when nothing matched.
        /// </summary>
        public void Remove( object value )

        {

            this.owner.taskItems.Remove( value );

            this.OnChanged();

        }



        public void Insert( int index, object item )

        {

            this.owner.taskItems.Insert( index, item );

            this.OnChanged();

        }



        public int IndexOf( object value )

        {

            return this.owner.taskItems.IndexOf( value );

        }



        public bool IsReadOnly 

        {

            get

            {

                return false;

            }

        }



        public void Clear()

        {

            this.owner.taskItems.Clear();

            this.OnChanged();

        }



        public bool Contains( object value )

        {

            return this.owner.taskItems.Contains( value );

        }



        void ICollection.CopyTo( Array dest, int index )

        {

            this.owner.taskItems.CopyTo( dest, index );

        }



        /// <summary>
        /// Same as Add, but returns the index at which the item was stored.
        /// </summary>
        int IList.Add( object item )

        {

            int index = this.owner.taskItems.Add( item );

            this.OnChanged();



            return index;

        }



        bool IList.IsFixedSize 

        {

            get

            {

                return false;

            }

        }



        bool ICollection.IsSynchronized 

        {

            get

            {

                return false;

            }

        }



        /// <summary>
        /// Returns this collection itself as the lock object.
        /// </summary>
        object ICollection.SyncRoot

        {

            get

            {

                return this;

            }

        }      

        #endregion

    }

    #endregion
	}
}
