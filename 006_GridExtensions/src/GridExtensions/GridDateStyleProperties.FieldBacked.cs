namespace GridExtensions
{
	using System;
	using System.ComponentModel;
	using System.Drawing.Design;
	using System.Windows.Forms;

	using Syncfusion.Windows.Forms.Grid;
	using Syncfusion.Windows.Forms;
	
	/// <summary>
	/// Represents a strongly typed style properties container
	/// </summary>
	public class GridDateStyleProperties : GridStyleInfoCustomProperties
	{
		/// <summary>
		/// DateTime.MinValue marks each date as unset. The Has properties compare against it, so
		/// assigning DateTime.MinValue is the same as resetting.
		/// </summary>
		private DateTime m_MinDate = DateTime.MinValue;
		private DateTime m_MaxDate = DateTime.MinValue;
		private DateTime m_DateValue = DateTime.MinValue;
		private DateTime m_CurrentDate = DateTime.MinValue;
		/// <summary>
		/// False counts as unset for AllowBlank, so an explicit false cannot be stored apart from
		/// the default.
		/// </summary>
		private bool m_AllowBlank = false;
		/// <summary>
		/// String.Empty marks Text as unset. A null Text counts as set because null differs from
		/// String.Empty.
		/// </summary>
		private string m_Text = String.Empty;


		private static GridDateStyleProperties m_Default = new  GridDateStyleProperties();

		public static GridDateStyleProperties Default
		{
			get
			{
				return m_Default;
			}
		}
		
		public static void Initialize()
		{ 
		}

		public static explicit operator GridDateStyleProperties(GridStyleInfo style)
		{
			// Fetches the instance this style holds under the key shared with Default.
			return (GridDateStyleProperties) style.CustomStyleProperties.GetCustomProperty(Default.Key);
		}

		public GridDateStyleProperties(GridStyleInfo style) : base(style, Default == null ? null : Default.Key)
		{
		}
		
		public GridDateStyleProperties() : this(null)
		{
		}

		///<summary>
		/// Provides the MinDate for this cell
		///</summary>
		[Category("StyleCategoryBehavior")]
		[DescriptionAttribute("Provides the MinDate for this cell")]		
		[Browsable(true)]
		
		
		
		public DateTime MinDate
		{
			get 
			{
				// When unset this returns DateTime.MinValue, so check HasMinDate before treating
				// it as a limit.
				if (!HasMinDate)
					return this.m_MinDate;
				else
					return m_MinDate;
			}
			set 
			{
				
				// Any assignment while unset raises the notification, even assigning
				// DateTime.MinValue, which leaves HasMinDate false.
				bool isChanged = (!HasMinDate || m_MinDate != value);
				
				m_MinDate = value;

				if (isChanged)
					this.NotifyPropertyChanged("MinDate");
			}
		}

		///<summary>
		/// Drop the MinDate object so that HasMinDate returns false.
		///</summary>
		public void ResetMinDate()
		{
			if (m_MinDate != null)
			{
				m_MinDate = DateTime.MinValue;
				this.NotifyPropertyChanged("MinDate");
			}
		}

		///<summary>
		/// Helper method for Forms Designer to decide whether the MinDate object should be serialized.
		///</summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		private bool ShouldSerializeMinDate()
		{
			// Always false, so the Forms Designer never writes MinDate. The same holds for every
			// property in this class.
			return false;
		}

		/// <summary>
		/// Return true if HasMinDate is different from the default (which is false)
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool HasMinDate
		{
			get
			{
				return (m_MinDate != DateTime.MinValue);
			}
		}

		///<summary>
		/// Provides the MaxDate for this cell
		///</summary>
		[Category("StyleCategoryBehavior")]
		[DescriptionAttribute("Provides the MaxDate for this cell")]		
		[Browsable(true)]
		public DateTime MaxDate
		{
			get 
			{
				if (!HasMaxDate)
					return this.m_MaxDate;
				else
					return m_MaxDate;
			}
			set 
			{
				
				// As with MinDate, any assignment while MaxDate is unset notifies, including one
				// that keeps it unset.
				bool isChanged = (!HasMaxDate || m_MaxDate != value);
				
				m_MaxDate = value;

				if (isChanged)
					this.NotifyPropertyChanged("MaxDate");
			}
		}

		///<summary>
		/// Drop the MaxDate object so that HasMaxDate returns false.
		///</summary>
		public void ResetMaxDate()
		{
			if (m_MaxDate != null)
			{
				m_MaxDate = DateTime.MinValue;
				this.NotifyPropertyChanged("MaxDate");
			}
		}

		///<summary>
		/// Helper method for Forms Designer to decide whether the MaxDate object should be serialized.
		///</summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		private bool ShouldSerializeMaxDate()
		{
			return false;
		}

		/// <summary>
		/// Return true if HasMaxDate is different from the default (which is false)
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool HasMaxDate
		{
			get
			{
				return (m_MaxDate != DateTime.MinValue);
			}
		}


		///<summary>
		/// Provides the CurrentDate for this cell
		///</summary>
		[Category("StyleCategoryBehavior")]
		[DescriptionAttribute("Provides the CurrentDate for this cell")]		
		[Browsable(true)]
		public DateTime CurrentDate
		{
			get 
			{
				if (!HasCurrentDate)
					return this.m_CurrentDate;
				else
					return m_CurrentDate;
			}
			set 
			{
				
				// Notifies on every assignment while unset, so repeatedly setting
				// DateTime.MinValue raises a change each time.
				bool isChanged = (!HasCurrentDate || m_CurrentDate != value);
				
				m_CurrentDate = value;

				if (isChanged)
					this.NotifyPropertyChanged("CurrentDate");
			}
		}

		///<summary>
		/// Drop the CurrentDate object so that HasCurrentDate returns false.
		///</summary>
		public void ResetCurrentDate()
		{
			if (m_CurrentDate != null)
			{
				m_CurrentDate = DateTime.MinValue;
				this.NotifyPropertyChanged("CurrentDate");
			}
		}

		///<summary>
		/// Helper method for Forms Designer to decide whether the CurrentDate object should be serialized.
		///</summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		private bool ShouldSerializeCurrentDate()
		{
			return false;
		}

		/// <summary>
		/// Return true if HasCurrentDate is different from the default (which is false)
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool HasCurrentDate
		{
			get
			{
				return (m_CurrentDate != DateTime.MinValue);
			}
		}

		///<summary>
		/// Provides the Value for this cell
		///</summary>
		[Category("StyleCategoryBehavior")]
		[DescriptionAttribute("Provides the Value for this cell")]		
		[Browsable(true)]
		public DateTime Value
		{
			get 
			{
				if (!HasValue)
					return this.m_DateValue;
				else
					return m_DateValue;
			}
			set 
			{
				
				// Same rule as the other dates: a set from unset always notifies, even to the
				// sentinel.
				bool isChanged = (!HasValue || m_DateValue != value);
				
				m_DateValue = value;

				if (isChanged)
					this.NotifyPropertyChanged("Value");
			}
		}

		///<summary>
		/// Drop the Value object so that HasValue returns false.
		///</summary>
		public void ResetValue()
		{
			if (m_DateValue != null)
			{
				m_DateValue = DateTime.MinValue;
				this.NotifyPropertyChanged("Value");
			}
		}

		///<summary>
		/// Helper method for Forms Designer to decide whether the Value object should be serialized.
		///</summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		private bool ShouldSerializeValue()
		{
			return false;
		}

		/// <summary>
		/// Return true if HasValue is different from the default (which is false)
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool HasValue
		{
			get
			{
				return (m_DateValue != DateTime.MinValue);
			}
		}

		///<summary>
		/// Provides the AllowBlank for this cell
		///</summary>
		[Category("StyleCategoryBehavior")]
		[DescriptionAttribute("Provides the AllowBlank for this cell")]
		[Browsable(true)]
		public bool AllowBlank 

     	{

     		
     		
     	   get 
		   {
     		   if (!HasAllowBlank)
     		      return this.m_AllowBlank;
     		   else
     		      return m_AllowBlank;
     		}

        	set 
     	    {
     	    	
     	    	// While AllowBlank is false, HasAllowBlank is false, so every assignment notifies,
     	    	// including false over false. Example: setting false three times raises three
     	    	// notifications.
     	    	bool isChanged = (!HasAllowBlank || m_AllowBlank != value);
     	    	
		     	m_AllowBlank=value;

		     	if (isChanged)
				   this.NotifyPropertyChanged("AllowBlank");
		   }
    	}

		///<summary>
		/// Drop the AllowBlank object so that HasAllowBlank returns false.
		///</summary>
		public void ResetAllowBlank()
		{
			// Only a stored true needs resetting, since false already is the default.
			if (m_AllowBlank == true)
			{
				m_AllowBlank=false;
				this.NotifyPropertyChanged("AllowBlank");
			}
		}

		///<summary>
		/// Helper method for Forms Designer to decide whether the AllowBlank object should be serialized.
		///</summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		private bool ShouldSerializeAllowBlank()
		{
			return false;
		}

		/// <summary>
		/// Return true if AllowBlank is different from the default (which is false)
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool HasAllowBlank
		{
		   get
		       {
		           return ( m_AllowBlank == true);
		       }
		}

		///<summary>
		/// Provides the Text for this cell
		///</summary>
		[Category("StyleCategoryBehavior")]
		[DescriptionAttribute("Provides the Text for this cell")]
		[Browsable(true)]
		public string Text 

     	{

     		
     		
     	   get 
		   {
     		   if (!HasText)
     		      return this.m_Text;
     		   else
     		      return m_Text;
     		}

        	set 
     	    {
     	    	
     	    	// While Text is empty every assignment notifies, including String.Empty. Assigning
     	    	// null makes HasText true.
     	    	bool isChanged = (!HasText || m_Text != value);
     	    	
		     	m_Text=value;

		     	if (isChanged)
				   this.NotifyPropertyChanged("Text");
		   }
    	}

		///<summary>
		/// Drop the Text object so that HasText returns false.
		///</summary>
		public void ResetText()
		{
			// Also catches null, which is replaced by String.Empty.
			if (m_Text != String.Empty)
			{
				m_Text=String.Empty;
				this.NotifyPropertyChanged("Text");
			}
		}

		///<summary>
		/// Helper method for Forms Designer to decide whether the Text object should be serialized.
		///</summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		private bool ShouldSerializeText()
		{
			return false;
		}

		/// <summary>
		/// Return true if Text is different from the default (which is String.Empty)
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool HasText
		{
		   get
		       {
		           return ( m_Text != String.Empty);
		       }
		}
	}
}
