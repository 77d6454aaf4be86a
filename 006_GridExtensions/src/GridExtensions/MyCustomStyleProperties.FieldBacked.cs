namespace GridExtensions
{
	using System.ComponentModel;
	using System.Drawing.Design;
	using System.Windows.Forms;

	using Syncfusion.Windows.Forms.Grid;
	using Syncfusion.Windows.Forms;

	using SmartTagLib;
	
	/// <summary>
	/// Represents a strongly typed style properties container
	/// </summary>
	public class  MyCustomStyleProperties : GridStyleInfoCustomProperties
	{
		private static MyCustomStyleProperties m_Default = new MyCustomStyleProperties();

		public static MyCustomStyleProperties Default
		{
			get
			{
				return m_Default;
			}
		}
		
		public static void Initialize()
		{ 
		}

		public static explicit operator MyCustomStyleProperties(GridStyleInfo style)
		{
			return (MyCustomStyleProperties) style.CustomStyleProperties.GetCustomProperty(Default.Key);
		}

		public MyCustomStyleProperties(GridStyleInfo style) : base(style, m_Default == null ? null : m_Default.Key)
		{
		}
		
		public MyCustomStyleProperties() : this(null)
		{
		}


		/// <summary>
		/// Null marks SmartTagDetails as unset.
		/// </summary>
		CellSmartTagDetails _SmartTagDetails = null;
		
		[Browsable(true)]
		public CellSmartTagDetails SmartTagDetails
		{
			get 
			{
				if (!HasSmartTagDetails)
					return this._SmartTagDetails;
				else
					return _SmartTagDetails;
			}
			set 
			{
				
				// While unset, every assignment notifies, including null.
				bool isChanged = (!HasSmartTagDetails || _SmartTagDetails != value);
				
				_SmartTagDetails = value;

				if (isChanged)
					this.NotifyPropertyChanged("SmartTagDetails");
			}
		}

		/// <summary>
		/// Helper method for Forms Designer to decide whether the SmartTagDetails object should be serialized.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		private bool ShouldSerializeSmartTagDetails()
		{
			// Unlike the other containers here, the designer writes SmartTagDetails whenever it is
			// non-null.
			return HasSmartTagDetails;
		}

		/// <summary>
		/// Return true if HasSmartTagDetails is different from the default (which is false)
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool HasSmartTagDetails
		{
			get
			{
				return (_SmartTagDetails != null);
			}
		}

		public void ResetSmartTagDetails()
		{
			// Goes through the setter, so it raises a notification even when nothing was set.
			this.SmartTagDetails = null;
		}


		/// <summary>
		/// Zero marks this as unset. Any other value, negative included, counts as set.
		/// </summary>
		int _ColumnsToHideInGridListControl = 0;

		[Category("StyleCategoryBehavior")]
		[Description("Specifies if ...")]
		[Browsable(true)]
		public int ColumnsToHideInGridListControl
		{
			get 
			{
				if (!HasColumnsToHideInGridListControl)
					return this._ColumnsToHideInGridListControl;
				else
					return _ColumnsToHideInGridListControl;
			}
			set 
			{
				
				bool isChanged = (!HasColumnsToHideInGridListControl || _ColumnsToHideInGridListControl != value);
				
				_ColumnsToHideInGridListControl = value;

				if (isChanged)
					this.NotifyPropertyChanged("ColumnsToHideInGridListControl");
			}
		}

		/// <summary>
		/// Helper method for Forms Designer to decide whether the ColumnsToHideInGridListControl object should be serialized.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		private bool ShouldSerializeColumnsToHideInGridListControl()
		{
			// The designer writes the count only when it is non-zero.
			return HasColumnsToHideInGridListControl;
		}

		/// <summary>
		/// Return true if HasColumnsToHideInGridListControl is different from the default (which is false)
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool HasColumnsToHideInGridListControl
		{
			get
			{
				return (_ColumnsToHideInGridListControl != 0);
			}
		}

		public void ResetColumnsToHideInGridListControl()
		{
			// Going through the setter, this always notifies: a non-zero value differs from 0, and
			// an unset one notifies through the !Has branch.
			this.ColumnsToHideInGridListControl = 0;
		}
	}
}
