/*
 * Attaches date-related values, a blank flag and text to a grid cell style, kept in the base
 * custom-properties store under string keys. A static constructor puts a shared instance in
 * defaultStyle, which Default returns, and the explicit conversion obtains the instance for a
 * GridStyleInfo through atSignature. Each property reads with GetValue plus a cast and writes
 * through the indexer. Each also has Reset, ShouldSerialize and Has members that follow the
 * designer naming pattern.
 */
using System;
using System.Windows.Forms;
using System.ComponentModel;
using Syncfusion.Windows.Forms.Grid;

namespace GridExtensions
{
	/// <summary>
	/// Adds date style properties for each cell.
	/// Also creates a default custom value when creating new cells in the cell style model.
	/// </summary>
	public class GridDateStyleProperties : GridStyleInfoCustomProperties
	{
		static GridDateStyleProperties() 
		{
			// Static constructors run once, before the first access to any static member of this
			// class.
			defaultStyle = new GridDateStyleProperties();
		}

		public static GridDateStyleProperties Default
 	    {
            get
            {
				// Touching a static member first ensures the static constructor has run before
				// defaultStyle is read; the cast throws if defaultStyle holds another type.
				Initialize();
				return (GridDateStyleProperties) defaultStyle;
            }
        }
 
		public static void Initialize()
		{ // forces static ctor to be called from startup
		}
		
		public static explicit operator GridDateStyleProperties(GridStyleInfo style)
		{
			// Throws InvalidCastException if the properties stored under atSignature belong to
			// another class.
			return (GridDateStyleProperties) style.GetCustomProperties(atSignature);
		}

		public GridDateStyleProperties(GridStyleInfo style) : base(style)
		{
		}

		public GridDateStyleProperties() : base()
		{
		}


		#region Additional Style Properties

		[Category("StyleCategoryBehavior"), Description("Provides the MinDate for this cell"), Browsable(true)]
		public DateTime MinDate 
		{
		    get 
		    {
                // Unboxing cast: a null or non-DateTime result throws instead of yielding a
                // default date.
                return (DateTime) GetValue("MinDate");
		    }
		    set 
		    {
			    // The getter, the setter and ResetMinDate must share this exact key string, or
			    // reads would miss what was written.
			    this["MinDate"] = value;
		    }
        }
        public void ResetMinDate()
        {
            // Clears the value through the base; PropertyGrid offers a Reset command when a
            // matching ResetX method exists.
            Reset("MinDate");
        }
        [EditorBrowsable(EditorBrowsableState.Never)] 
	    bool ShouldSerializeMinDate()
        {
			// Returning false keeps designer code generation from persisting MinDate.
			return false;
	    }
	    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
    	public bool HasMinDate
    	{
    	    get
    	    {
    			// Hard-coded false: it does not check the store, so it stays false even after
    			// MinDate is assigned.
    			return false;
	        }
        }


		[Category("StyleCategoryBehavior"), Description("Provides the MaxDate for this cell"), Browsable(true)]
		public DateTime MaxDate 
		{
		    get 
		    {
                return (DateTime) GetValue("MaxDate");
		    }
		    set 
		    {
			    this["MaxDate"] = value;
		    }
        }
        public void ResetMaxDate()
        {
            Reset("MaxDate");
        }
        [EditorBrowsable(EditorBrowsableState.Never)] 
	    bool ShouldSerializeMaxDate()
        {
			return false;
	    }
	    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
    	public bool HasMaxDate
    	{
    	    get
    	    {
    			return false;
	        }
        }


		[Category("StyleCategoryBehavior"), Description("Provides the CurrentDate for this cell"), Browsable(true)]
		public DateTime CurrentDate 
		{
		    get 
		    {
                return (DateTime) GetValue("CurrentDate");
		    }
		    set 
		    {
			    // Stored as a boxed DateTime, which matches the unboxing cast in the getter.
			    this["CurrentDate"] = value;
		    }
        }
        public void ResetCurrentDate()
        {
            Reset("CurrentDate");
        }
        [EditorBrowsable(EditorBrowsableState.Never)] 
	    bool ShouldSerializeCurrentDate()
        {
			return false;
	    }
	    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
    	public bool HasCurrentDate
    	{
    	    get
    	    {
    			return false;
	        }
        }


		[Category("StyleCategoryBehavior"), Description("Provides the Value for this cell"), Browsable(true)]
		public DateTime Value 
		{
		    get 
		    {
                return (DateTime) GetValue("Value");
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


		[Category("StyleCategoryBehavior"), Description("Provides the AllowBlank for this cell"), Browsable(true)]
		public bool AllowBlank 
		{
		    get 
		    {
                // Unboxes to bool, unlike MyCustomStyleProperties.AllowMerge, which turns null
                // into false before casting.
                return (bool) GetValue("AllowBlank");
		    }
		    set 
		    {
			    this["AllowBlank"] = value;
		    }
        }
        public void ResetAllowBlank()
        {
            Reset("AllowBlank");
        }
        [EditorBrowsable(EditorBrowsableState.Never)] 
	    bool ShouldSerializeAllowBlank()
        {
			return false;
	    }
	    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
    	public bool HasAllowBlank
    	{
    	    get
    	    {
    			return false;
	        }
        }


		[Category("StyleCategoryBehavior"), Description("Provides the Text for this cell"), Browsable(true)]
		public string Text
		{
		    get 
		    {
                // A string cast does not unbox, so null reads back as null and only a non-string
                // value throws.
                return (string) GetValue("Text");
		    }
		    set 
		    {
			    this["Text"] = value;
		    }
        }
        public void ResetText()
        {
            Reset("Text");
        }
        [EditorBrowsable(EditorBrowsableState.Never)] 
	    bool ShouldSerializeText()
        {
			return false;
	    }
	    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
    	public bool HasText
    	{
    	    get
    	    {
    			return false;
	        }
        }

        #endregion
	}
}
