/*
 * Attaches smart tag details, a column count for a grid list control, a text string and a merge
 * flag to a grid cell style, stored in the base custom-properties store under their property
 * names. The static constructor creates the shared default instance that Default returns. The
 * explicit conversion obtains the instance for a GridStyleInfo through atSignature.
 * SmartTagDetails and ColumnsToHideInGridListControl carry the full Reset, ShouldSerialize and Has
 * set. Text and AllowMerge are hidden from the designer and have only accessors, with
 * SetFormattedText as a second way to write Text.
 */
using System;
using System.Windows.Forms;
using System.ComponentModel;
using Syncfusion.Windows.Forms.Grid;
using SmartTagLib;

namespace GridExtensions
{
    /// <summary>
    /// Adds smart tag and list control style properties for each cell.
    /// Also creates a default custom value when creating new cells in the cell style model.
    /// </summary>
    public class MyCustomStyleProperties : GridStyleInfoCustomProperties
    {
        static MyCustomStyleProperties()
        {
            defaultStyle = new MyCustomStyleProperties();
        }

        public static MyCustomStyleProperties Default
        {
            get
            {
                Initialize();
                return (MyCustomStyleProperties)defaultStyle;
            }
        }

        public static void Initialize()
        { // forces static ctor to be called from startup
        }

        public static explicit operator MyCustomStyleProperties(GridStyleInfo style)
        {
            // Throws InvalidCastException if the custom properties stored for atSignature belong
            // to another class.
            return (MyCustomStyleProperties)style.GetCustomProperties(atSignature);
        }

        public MyCustomStyleProperties(GridStyleInfo style)
            : base(style)
        {
        }

        public MyCustomStyleProperties()
            : base()
        {
        }


        #region Additional Style Properties

        [Browsable(true)]
        public CellSmartTagDetails SmartTagDetails
        {
            get
            {
                return (CellSmartTagDetails)GetValue("SmartTagDetails");
            }
            set
            {
                this["SmartTagDetails"] = value;
            }
        }
        public void ResetSmartTagDetails()
        {
            Reset("SmartTagDetails");
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        bool ShouldSerializeSmartTagDetails()
        {
            return false;
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public bool HasSmartTagDetails
        {
            get
            {
                return false;
            }
        }

        [Category("StyleCategoryBehavior"), Description("Specifies if ..."), Browsable(true)]
        public Int32 ColumnsToHideInGridListControl
        {
            get
            {
                // Int32 unboxing: a stored value of any other numeric type, or null, throws.
                return (Int32)GetValue("ColumnsToHideInGridListControl");
            }
            set
            {
                this["ColumnsToHideInGridListControl"] = value;
            }
        }
        public void ResetColumnsToHideInGridListControl()
        {
            Reset("ColumnsToHideInGridListControl");
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        bool ShouldSerializeColumnsToHideInGridListControl()
        {
            // Returning false keeps the designer from persisting this count.
            return false;
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public bool HasColumnsToHideInGridListControl
        {
            get
            {
                return false;
            }
        }

        /// <summary>The cell's text as last saved through SetFormattedText.</summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public string Text
        {
            get
            {
                return (string)GetValue("Text");
            }
            set
            {
                this["Text"] = value;
            }
        }
        public void SetFormattedText(string text)
        {
            // Stores the text as given, with no formatting, so it is equivalent to assigning Text.
            Text = text;
        }

        /// <summary>Whether the cell may merge with equal neighbours.</summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public bool AllowMerge
        {
            get
            {
                // Reads the raw object so an unset value can be checked for null before unboxing.
                object o = GetValue("AllowMerge");
                // Null maps to false: o == null yields false without reaching the cast, while a
                // stored true yields true.
                return o != null && (bool)o;
            }
            set
            {
                // Stores a boxed bool, which the getter's cast unboxes back.
                this["AllowMerge"] = value;
            }
        }

        #endregion
    }
}
