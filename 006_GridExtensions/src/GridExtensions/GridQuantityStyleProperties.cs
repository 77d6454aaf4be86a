/*
 * Attaches a unit string, a decimal value and a decimal-places count to a grid cell style,
 * following the same pattern as the date properties. A shared default instance is created in the
 * static constructor, and the explicit conversion fetches the instance for a GridStyleInfo by
 * atSignature. Per-property accessors work over the base store, keyed by property name.
 */
using System.Windows.Forms;
using System.ComponentModel;
using Syncfusion.Windows.Forms.Grid;

namespace GridExtensions
{
	/// <summary>
	/// Adds quantity style properties for each cell.
	/// Also creates a default custom value when creating new cells in the cell style model.
	/// </summary>
	public class GridQuantityStyleProperties : GridStyleInfoCustomProperties
	{
		static GridQuantityStyleProperties() 
		{
			defaultStyle = new GridQuantityStyleProperties();
		}

		public static GridQuantityStyleProperties Default
 	    {
            get
            {
				Initialize();
				// Initialize is called first so the static constructor has run before defaultStyle
				// is cast; a defaultStyle of another type would throw here.
				return (GridQuantityStyleProperties) defaultStyle;
            }
        }
 
		public static void Initialize()
		{ // forces static ctor to be called from startup
		}
		
		public static explicit operator GridQuantityStyleProperties(GridStyleInfo style)
		{
			return (GridQuantityStyleProperties) style.GetCustomProperties(atSignature);
		}

		public GridQuantityStyleProperties(GridStyleInfo style) : base(style)
		{
		}

		public GridQuantityStyleProperties() : base()
		{
		}


		#region Additional Style Properties

		[Category("StyleCategoryBehavior"), Description("Provides the Unit for this cell"), Browsable(true)]
		public string Unit
		{
		    get 
		    {
                // A null result passes through the string cast as null.
                return (string) GetValue("Unit");
		    }
		    set 
		    {
			    this["Unit"] = value;
		    }
        }
        public void ResetUnit()
        {
            Reset("Unit");
        }
        [EditorBrowsable(EditorBrowsableState.Never)] 
	    bool ShouldSerializeUnit()
        {
			return false;
	    }
	    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
    	public bool HasUnit
    	{
    	    get
    	    {
    			return false;
	        }
        }


		[Category("StyleCategoryBehavior"), Description("Provides the Value for this cell"), Browsable(true)]
		public decimal Value
		{
		    get 
		    {
                // Unboxing cast: the stored object must be a boxed decimal, so a value saved as
                // int or double throws InvalidCastException here even though it is numeric.
                return (decimal) GetValue("Value");
		    }
		    set 
		    {
			    this["Value"] = value;
		    }
        }
        public void ResetValue()
        {
            Reset("Value");
        }
        [EditorBrowsable(EditorBrowsableState.Never)] 
	    bool ShouldSerializeValue()
        {
			// False keeps designer code generation from persisting Value.
			return false;
	    }
	    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
    	public bool HasValue
    	{
    	    get
    	    {
    			return false;
	        }
        }


		[Category("StyleCategoryBehavior"), Description("Provides the DecimalPlaces for this cell"), Browsable(true)]
		public int DecimalPlaces
		{
		    get 
		    {
                // Unboxes to int; no range check is made, so a negative count stored through the
                // setter reads back unchanged.
                return (int) GetValue("DecimalPlaces");
		    }
		    set 
		    {
			    this["DecimalPlaces"] = value;
		    }
        }
        public void ResetDecimalPlaces()
        {
            Reset("DecimalPlaces");
        }
        [EditorBrowsable(EditorBrowsableState.Never)] 
	    bool ShouldSerializeDecimalPlaces()
        {
			return false;
	    }
	    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
    	public bool HasDecimalPlaces
    	{
    	    get
    	    {
    			// Always false, whatever the store holds.
    			return false;
	        }
        }

        #endregion
	}
}
