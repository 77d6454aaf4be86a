/*
 * A DevExpress SimpleButton with extra properties that screens can set. TextColor, BackgroundColor
 * and LoadImage forward to ForeColor, BackColor and Image, so they change how the button draws.
 * The other added properties only hold their values. This includes Appearance, which is declared
 * with new: through an XpButton2 reference it is this stored enum, and the DevExpress appearance
 * object can only be reached through a base-class reference.
 */
#region Using directives

using System.Windows.Forms;
using Diagnostics = System.Diagnostics;
using DrawingMode = System.Drawing.Drawing2D.CompositingMode;
using BELMEVEL.PersonalKnowledge;
using DevExpress.XtraEditors;
using DevExpress.Utils;


#endregion

namespace Landevel.UI
{
    public class XpButton2 : DevExpress.XtraEditors.SimpleButton
	{
		#region Variables y otros
		#endregion Variables y otros
		#region Constructor

		public XpButton2()
			: base()
		{
			
		}

        #endregion Constructor

        /// <summary>
        /// Stored only; nothing in this class reads it when drawing.
        /// </summary>
        public bool UseVisualStyleBackColor { get; set; }

        /// <summary>Normal or toggle-button look, as on a Windows Forms check box (stored).</summary>
        public new System.Windows.Forms.Appearance Appearance { get; set; }

        /// <summary>The text colour (ForeColor).</summary>
        public System.Drawing.Color TextColor { get { return ForeColor; } set { ForeColor = value; } }

        /// <summary>The background colour (BackColor).</summary>
        public System.Drawing.Color BackgroundColor { get { return BackColor; } set { BackColor = value; } }

        /// <summary>The image drawn on the button (Image).</summary>
        public System.Drawing.Image LoadImage { get { return Image; } set { Image = value; } }

        /// <summary>Image settings; ImageShowMode says when the glow image shows.</summary>
        public XpButtonProperties Properties { get; } = new XpButtonProperties();

        /// <summary>
        /// These colours, the border width, style and layout flags are kept as set; nothing in this
        /// class uses them to paint.
        /// </summary>
        public System.Drawing.Color OnHoverBackgroundColor { get; set; }
        public System.Drawing.Color OnHoverBorderColor { get; set; }
        public System.Drawing.Color OnHoverTextColor { get; set; }
        public System.Drawing.Color OnPressedColor { get; set; }
        public System.Drawing.Color NormalColor1 { get; set; }
        public System.Drawing.Color NormalColor2 { get; set; }
        public int BorderWidth { get; set; }
        public XpButtonStyle ButtonStyle { get; set; }
        public bool ShowAsDefault { get; set; }
        public bool TextLeft { get; set; }
        

	}
}
