namespace GridExtensions
{
	using System.ComponentModel;
	using System.Drawing.Design;
	using System.Windows.Forms;

	using Syncfusion.Windows.Forms.Grid;
	using Syncfusion.Windows.Forms;
	
	/// <summary>
	/// Represents a strongly typed style properties container
	/// </summary>
	public class GridExtaDataStyleProperties : GridStyleInfoCustomProperties
	{
		/// <summary>
		/// Null means unset, and HasExtraData tests only for null.
		/// </summary>
		private object m_ExtraData = null;


		private static GridExtaDataStyleProperties m_Default = new  GridExtaDataStyleProperties();

		public static GridExtaDataStyleProperties Default
		{
			get
			{
				return m_Default;
			}
		}
		
		public static void Initialize()
		{ 
		}

		public static explicit operator GridExtaDataStyleProperties(GridStyleInfo style)
		{
			return (GridExtaDataStyleProperties) style.CustomStyleProperties.GetCustomProperty(Default.Key);
		}

		public GridExtaDataStyleProperties(GridStyleInfo style) : base(style, m_Default != null ? Default.Key : typeof(GridExtaDataStyleProperties))
		{
		}
		
		public GridExtaDataStyleProperties() : this(null)
		{
		}

		///<summary>
		/// Provides the ExtraData for this cell
		///</summary>
		[Category("StyleCategoryBehavior")]
		[DescriptionAttribute("Provides the ExtraData for this cell")]		
		[Browsable(true)]
		public object ExtraData
		{
			get 
			{
				if (!HasExtraData)
					return this.m_ExtraData;
				else
					return m_ExtraData;
			}
			set 
			{
				
				// The object comparison is by reference, so an equal but separate instance, such
				// as a value boxed again, counts as a change and notifies. While unset, assigning
				// null also notifies.
				bool isChanged = (!HasExtraData || m_ExtraData != value);
				
				m_ExtraData = value;

				if (isChanged)
					this.NotifyPropertyChanged("ExtraData");
			}
		}

		///<summary>
		/// Drop the ExtraData object so that HasExtraData returns false.
		///</summary>
		public void ResetExtraData()
		{
			if (m_ExtraData != null)
			{
				m_ExtraData = null;
				this.NotifyPropertyChanged("ExtraData");
			}
		}

		///<summary>
		/// Helper method for Forms Designer to decide whether the ExtraData object should be serialized.
		///</summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		private bool ShouldSerializeExtraData()
		{
			// Always false, so the Forms Designer never writes ExtraData.
			return false;
		}

		/// <summary>
		/// Return true if HasExtraData is different from the default (which is false)
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool HasExtraData
		{
			get
			{
				return (m_ExtraData != null);
			}
		}
	}
}
