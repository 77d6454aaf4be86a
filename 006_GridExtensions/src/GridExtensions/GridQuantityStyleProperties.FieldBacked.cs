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
	public class GridQuantityStyleProperties : GridStyleInfoCustomProperties
	{
		private string m_Unit = String.Empty;
		/// <summary>
		/// Zero marks Value as unset, so a real quantity of 0 cannot be told apart from no value.
		/// </summary>
		private decimal m_Value = (decimal)0;
		/// <summary>
		/// int.MinValue marks DecimalPlaces as unset, which leaves 0 free as a real setting.
		/// </summary>
		private int m_DecimalPlaces = int.MinValue;


		private static GridQuantityStyleProperties m_Default = new  GridQuantityStyleProperties();

		public static GridQuantityStyleProperties Default
		{
			get
			{
				return m_Default;
			}
		}
		
		public static void Initialize()
		{ 
		}

		public static explicit operator GridQuantityStyleProperties(GridStyleInfo style)
		{
			return (GridQuantityStyleProperties) style.CustomStyleProperties.GetCustomProperty(Default.Key);
		}

		public GridQuantityStyleProperties(GridStyleInfo style) : base(style, Default.Key)
		{
		}
		
		public GridQuantityStyleProperties() : base()
		{
		}

		///<summary>
		/// Provides the Unit for this cell
		///</summary>
		[Category("StyleCategoryBehavior")]
		[DescriptionAttribute("Provides the Unit for this cell")]		
		[Browsable(true)]
		public string Unit
		{
			get 
			{
				if (!HasUnit)
					return this.m_Unit;
				else
					return m_Unit;
			}
			set 
			{
				
				// While Unit is empty every assignment notifies. Null counts as set since it
				// differs from String.Empty.
				bool isChanged = (!HasUnit || m_Unit != value);
				
				m_Unit = value;

				if (isChanged)
					this.NotifyPropertyChanged("Unit");
			}
		}

		///<summary>
		/// Drop the Unit object so that HasUnit returns false.
		///</summary>
		public void ResetUnit()
		{
			if (m_Unit != String.Empty)
			{
				m_Unit = String.Empty;
				this.NotifyPropertyChanged("Unit");
			}
		}

		///<summary>
		/// Helper method for Forms Designer to decide whether the Unit object should be serialized.
		///</summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		private bool ShouldSerializeUnit()
		{
			return false;
		}

		/// <summary>
		/// Return true if HasUnit is different from the default (which is false)
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool HasUnit
		{
			get
			{
				return (m_Unit != String.Empty);
			}
		}

		///<summary>
		/// Provides the Value for this cell
		///</summary>
		[Category("StyleCategoryBehavior")]
		[DescriptionAttribute("Provides the Value for this cell")]		
		[Browsable(true)]
		public decimal Value
		{
			get 
			{
				// Returns 0 when unset, so check HasValue to tell a stored amount from none.
				if (!HasValue)
					return this.m_Value;
				else
					return m_Value;
			}
			set 
			{
				
				// Assigning 0 while unset notifies yet leaves HasValue false. Example: setting 0
				// twice raises two notifications and stores nothing.
				bool isChanged = (!HasValue || m_Value != value);
				
				m_Value = value;

				if (isChanged)
					this.NotifyPropertyChanged("Value");
			}
		}

		///<summary>
		/// Drop the Value object so that HasValue returns false.
		///</summary>
		public void ResetValue()
		{
			if (m_Value != (decimal)0)
			{
				m_Value = (decimal)0;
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
				// Decimal equality ignores trailing zeros, so 0.00m also reads as unset.
				return (m_Value != (decimal)0);
			}
		}

		///<summary>
		/// Provides the DecimalPlaces for this cell
		///</summary>
		[Category("StyleCategoryBehavior")]
		[DescriptionAttribute("Provides the DecimalPlaces for this cell")]					
		[Browsable(true)]
		public int DecimalPlaces
		{
			get 
			{
				// Returns int.MinValue when unset, so check HasDecimalPlaces before using it as a
				// count.
				if (!HasDecimalPlaces)
					return this.m_DecimalPlaces;
				else
					return m_DecimalPlaces;
			}
			set 
			{
				
				// Negative values other than int.MinValue count as set, and nothing here limits
				// the range.
				bool isChanged = (!HasDecimalPlaces || m_DecimalPlaces != value);
				
				m_DecimalPlaces = value;

				if (isChanged)
					this.NotifyPropertyChanged("DecimalPlaces");
			}
		}

		///<summary>
		/// Drop the DecimalPlaces object so that HasDecimalPlaces returns false.
		///</summary>
		public void ResetDecimalPlaces()
		{
			if (m_DecimalPlaces != int.MinValue)
			{
				m_DecimalPlaces = int.MinValue;
				this.NotifyPropertyChanged("DecimalPlaces");
			}
		}

		///<summary>
		/// Helper method for Forms Designer to decide whether the DecimalPlaces object should be serialized.
		///</summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		private bool ShouldSerializeDecimalPlaces()
		{
			// Always false, so the Forms Designer never writes any quantity property.
			return false;
		}

		/// <summary>
		/// Return true if HasDecimalPlaces is different from the default (which is false)
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool HasDecimalPlaces
		{
			get
			{
				return (m_DecimalPlaces != int.MinValue);
			}
		}
	}
}
