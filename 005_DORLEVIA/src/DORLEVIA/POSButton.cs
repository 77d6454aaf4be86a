/*
 * A button built on VistaButtonBase that stores extra appearance settings: a second text and font,
 * a text padding, a style value, and four color sets for the normal, hover, pressed and disabled
 * states. Each setter stores the new value and invalidates the control only when the value
 * differs. OnPaint hands all drawing to the base class. The private helpers measure the background
 * image and draw it as a strip down the left edge, with a dividing line at its right side.
 */
using System;
using System.ComponentModel.Design;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Drawing.Design;

namespace DORLEVIA 
{
	public class POSButton : VistaButtonBase
	{
		#region Member Variables (8)

		private Font mFont2;
		/// <summary>
		/// Shortcut matches the DefaultValue attribute on ButtonStyle, so the designer writes the
		/// property only when it differs.
		/// </summary>
		private POSButton.Style mButtonStyle = POSButton.Style.Shortcut;
		private string mText2;
		/// <summary>
		/// Zero padding matches the DefaultValue of "0" declared on TextPadding.
		/// </summary>
		private Padding mTextPadding = new Padding (0);
		#region Normal Colors
		/// <summary>
		/// All four color sets start null.
		/// </summary>
		ButtonColors mNormalColors = null;
		ButtonColors mHoverColors = null;
		ButtonColors mPressedColors = null;
		ButtonColors mDisabledColors = null;
        #endregion
		#endregion // Member Variables
		#region Constructors (1)

		public POSButton () : base()
		{
		}

		#endregion // Constructors
        #region Properties (8)

        [Category("Appearance"), DefaultValue(typeof(Padding), "0")]
        public Padding TextPadding
        {
            get { return mTextPadding; }
            set
            {
                // Padding compares by its edge values, so assigning equal padding does not
                // repaint.
                if (mTextPadding != value)
                {
                    mTextPadding = value;
                    this.Invalidate();
                }
            }
        }
		[Category("Appearance")]
		[DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible)]
		[DefaultValue(typeof(POSButton.Style), "Shortcut")]
		public POSButton.Style ButtonStyle
		{
			get { return mButtonStyle; }
			set
			{
				if (mButtonStyle != value)
				{
					mButtonStyle = value;
					this.Invalidate ();
				}
			}
		}

		[Category("Appearance")]
		public string Text2
		{
			get { return mText2; }
			set
			{
				// String inequality compares content, so an equal text causes no repaint.
				if (mText2 != value)
				{
					mText2 = value;
					this.Invalidate();
				}
			}
		}

		#region Normal Colors

		/// <summary>
		/// Hidden from designer serialization, so this set is not written by the designer and stays
		/// null unless code assigns it.
		/// </summary>
		[Category ("Appearance")]
		[DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		public ButtonColors NormalColors
		{
			get { return mNormalColors; }
			set 
			{ 
				if (mNormalColors != value)
				{
					mNormalColors = value;
					Invalidate ();
				}
			}
		}
		[Category ("Appearance")]
		[DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		public ButtonColors HoverColors
		{
			get { return mHoverColors; }
			set 
			{ 
				if (mHoverColors != value)
				{
					mHoverColors = value;
					Invalidate ();
				}
			}
		}
		[Category ("Appearance")]
		[DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		public ButtonColors PressedColors
		{
			get { return mPressedColors; }
			set
			{
				if (mPressedColors != value)
				{
					mPressedColors = value;
					Invalidate ();
				}
			}
		}
		[Category ("Appearance")]
		[DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		public ButtonColors DisabledColors
		{
			get { return mDisabledColors; }
			set
			{
				if (mDisabledColors != value)
				{
					mDisabledColors = value;
					Invalidate ();
				}
			}
		}
		#endregion			
		[Category("Appearance")]
		public Font Font2
		{
			get { return mFont2; }
			set
			{
				if (mFont2 != value)
				{
					mFont2 = value;
					this.Invalidate();
				}
			}
		}

		#endregion // Properties
		#region Delegates and Events (0) 

		// No Events

		#endregion // Delegates and Events
		#region Methods (4)


		// Public Methods (0) 

		// No Public Methods

		// Protected Methods (1) 

        protected override void OnPaint(PaintEventArgs pevent)
        {
            // All drawing is done by VistaButtonBase.
            base.OnPaint(pevent);
        }

		// Private Methods (3) 

		private bool HasImage() {
          return (BackgroundImage != null) ;
    }

    private int getImageWidth()
    {
        // Without a background image the width is 0, so an offset based on the strip collapses to
        // nothing.
        if (HasImage() == true)
            return BackgroundImage.Width;
        else return 0;
    }

		private void DrawImage(PaintEventArgs e, RectangleF layoutRect)
		{
				// The image is drawn at the top-left, at its own width and stretched to the client
				// height. A vertical line in BorderColor at x equal to the image width then
				// divides the strip from the rest of the button.
				e.Graphics.DrawImage(this.BackgroundImage,new Rectangle(0,0,this.BackgroundImage.Width,ClientRectangle.Bottom));
            	e.Graphics.DrawLine( new Pen( this.BorderColor ), new Point(this.BackgroundImage.Width, 0), new Point( this.BackgroundImage.Width, ClientRectangle.Bottom));
		}

		#endregion // Methods
		#region Nested Classes (1) 

		/// <summary>
		/// Two styles; Shortcut is the default the button starts with.
		/// </summary>
		[Serializable]
		public enum  Style{
			Shortcut,
			Default
		};

		#endregion // Nested Classes

	}
}
