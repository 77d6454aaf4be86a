using System.Windows.Forms;
using System.ComponentModel;
using Syncfusion.Windows.Forms.Grid;

namespace GridExtensions
{
	/// <summary>
	/// Adds an extra data style property for each cell.
	/// Also creates a default custom value when creating new cells in the cell style model.
	/// </summary>
	public class GridExtaDataStyleProperties : GridStyleInfoCustomProperties
	{
		/// <summary>
		/// The static constructor sets defaultStyle before any static member is first used,
		/// including Default and Initialize.
		/// </summary>
		static GridExtaDataStyleProperties() 
		{
			defaultStyle = new GridExtaDataStyleProperties();
		}

		public static GridExtaDataStyleProperties Default
 	    {
            get
            {
				Initialize();
				return (GridExtaDataStyleProperties) defaultStyle;
            }
        }
 
		public static void Initialize()
		{ // forces static ctor to be called from startup
		}
		
		/// <summary>
		/// A null result stays null, and a custom object of another type throws
		/// InvalidCastException.
		/// </summary>
		public static explicit operator GridExtaDataStyleProperties(GridStyleInfo style)
		{
			return (GridExtaDataStyleProperties) style.GetCustomProperties(atSignature);
		}

		public GridExtaDataStyleProperties(GridStyleInfo style) : base(style)
		{
		}

		public GridExtaDataStyleProperties() : base()
		{
		}


		#region Additional Style Properties

		[Category("StyleCategoryBehavior"), Description("Provides the ExtraData for this cell"), Browsable(true)]
		public object ExtraData
		{
		    get 
		    {
                // Any stored value, including null, comes back as stored.
                return GetValue("ExtraData");
		    }
		    set 
		    {
			    this["ExtraData"] = value;
		    }
        }
        public void ResetExtraData()
        {
            Reset("ExtraData");
        }
        /// <summary>
        /// Returning false keeps ExtraData out of designer-generated code.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)] 
	    bool ShouldSerializeExtraData()
        {
			return false;
	    }
	    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
    	public bool HasExtraData
    	{
    	    get
    	    {
    			return false;
	        }
        }

        #endregion
	}
}
