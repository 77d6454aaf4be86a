using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

namespace Dashboard.Windows.Forms
{
	/// <summary>
	/// Hidden from the toolbox and designer surface; items are meant to be created in code and held
	/// by a task panel.
	/// </summary>
	[ToolboxItem (false), DesignTimeVisible (false)]
	public class TaskItem : Component
	{
		private System.ComponentModel.Container components = null;

		private string text;
		private string tag;
		private string tooltip;

		bool enabled;
		bool visible;
		RectangleF bounds; // this is use internal, do not save it to the designer
		int imageindex;
		Font font;
		Color backColor;

		#region Constructors and Destructors

		public TaskItem( )
		{
			InitializeComponent();
		}

		public TaskItem(System.ComponentModel.IContainer container)
		{
			///
			/// Required for Windows.Forms Class Composition Designer support
			///
			container.Add(this);
			InitializeComponent();
		}

		/// <summary>
		/// This and the other value constructors skip InitializeComponent, so components stays
		/// null; enabled and visible keep their default of false here unless set later.
		/// </summary>
		public TaskItem(string text)
		{
			Text = text;
		}

		public TaskItem(string text, string tag, bool enabled, bool visible, string tooltip)
		{
			Text = text;
			Tag = tag;
			this.enabled = enabled;
			this.visible = visible;
			ToolTip = tooltip;
		}

		/// <summary>
		/// Sets the same fields as the five-argument constructor, plus the image index.
		/// </summary>
		public TaskItem(string text, int imageIndex, string tag, bool enabled, bool visible, string tooltip)
		{
			Text = text;
			Tag = tag;
			this.enabled = enabled;
			this.visible = visible;
			ToolTip = tooltip;
			ImageIndex = imageIndex;
		}

		#endregion

		#region  Generated Code
        //Required by the Windows Form Designer
		/// <summary> 
		/// Required method for Designer support - do not modify 
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{

		}
		#endregion

		#region Properties

		[Category("Appearance")]
		public int ImageIndex
		{
			get { return imageindex; }
			set { imageindex = value; }
		}

		[Category("Appearance")]
		public Font Font
		{
			get { return font; }
			set { font = value; }
		}

		/// <summary>
		/// Set by the box on every paint from the item's hover state.
		/// </summary>
		[Browsable(false)]
		public Color BackColor
		{
			get { return backColor; }
			set { backColor = value; }
		}

		[Category("Appearance")]
		public bool Enabled
		{
			get { return enabled; }
			set { enabled = value; }
		}
	
		[Category("Appearance")]
		public bool Visible
		{
			get { return visible; }
			set { visible = value; }
		}
	
		[Category("Appearance")]
		public string Text
		{
			get { return text; }
			set { text = value; }
		}
	
		[Category("Data"),Description("User defined data associated with the control.")]
		public string Tag
		{
			get { return tag; }
			set { tag = value; }
		}

		[Category("Misc")]
		public string ToolTip
		{
			get { return tooltip; }
			set { tooltip = value; }
		}

		/// <summary>
		/// Layout rectangle filled in at run time, so it is hidden from the property grid.
		/// </summary>
		[Browsable(false)]
		public RectangleF Bounds
		{
			get { return bounds; }
			set { bounds = value; }
		}
		
		#endregion
	}
}
