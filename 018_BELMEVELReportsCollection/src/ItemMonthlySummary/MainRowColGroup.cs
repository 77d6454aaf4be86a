/*
 * Holds one column's summary figures for an item: a closing total, then average, highest and
 * lowest amounts for inward, outward and closing movement, each as a quantity and a value, plus
 * six dates and a collection of monthly rows. The class only stores what it is given and derives
 * nothing, so keeping the figures consistent is up to the code that fills it. ToString flattens
 * everything except MonthlyRows into one semicolon-separated line.
 */
namespace BELMEVEL.Reports.Collection.ItemMonthlySummary
{
	using System;
	
	
	[Serializable()]
	public class MainRowColGroup : IMainRowColGroup
	{
			
		#region Class Members
		/// <summary>
		/// Identifies the column this group belongs to; it must be non-null before ToString is
		/// called, since ColumnID.ToString() throws NullReferenceException on null.
		/// </summary>
		private string mColumnID;
		
		private decimal mClosingTotal;
		
		/// <summary>
		/// The eighteen decimal fields form a grid of Avg, High or Low by In, Out or Closing by
		/// Quantity or Value, and all start at zero until set.
		/// </summary>
		private decimal mAvgInQuantity;
		
		private decimal mAvgInValue;
		
		private decimal mAvgOutQuantity;
		
		private decimal mAvgOutValue;
		
		private decimal mAvgClosingQuantity;
		
		private decimal mAvgClosingValue;
		
		private decimal mHighInQuantity;
		
		private decimal mHighInValue;
		
		private decimal mHighOutQuantity;
		
		private decimal mHighOutValue;
		
		private decimal mHighClosingQuantity;
		
		private decimal mHighClosingValue;
		
		private decimal mLowInQuantity;
		
		private decimal mLowInValue;
		
		private decimal mLowOutQuantity;
		
		private decimal mLowOutValue;
		
		private decimal mLowClosingQuantity;
		
		private decimal mLowClosingValue;
		
		/// <summary>
		/// These six dates are stored apart from the High and Low amounts above; the class keeps no
		/// link between a date and a figure, and each starts as DateTime's default.
		/// </summary>
		private DateTime mdtHighInward;
		
		private DateTime mdtHighOutward;
		
		private DateTime mdtHighClosing;
		
		private DateTime mdtLowInward;
		
		private DateTime mdtLowOutward;
		
		private DateTime mdtLowClosing;
		
		private IMonthlyRowCollection mMonthlyRows;
		
		#region Constructor
		/// <summary>
		/// Creates an all-default group: zero amounts, default dates, and null ColumnID and
		/// MonthlyRows.
		/// </summary>
		public MainRowColGroup()
		{
		}
		#endregion
		#region Public Properties
		public string ColumnID
		{
			get
			{
				return mColumnID;
			}
			set
			{
				mColumnID = value;
			}
		}
		
		public decimal ClosingTotal
		{
			get
			{
				return mClosingTotal;
			}
			set
			{
				mClosingTotal = value;
			}
		}
		
		/// <summary>
		/// Properties are declared in a different order from the fields and from ToString, so match
		/// them by name, not by position.
		/// </summary>
		public decimal AvgClosingValue
		{
			get
			{
				return mAvgClosingValue;
			}
			set
			{
				mAvgClosingValue = value;
			}
		}
		
		public decimal AvgClosingQuantity
		{
			get
			{
				return mAvgClosingQuantity;
			}
			set
			{
				mAvgClosingQuantity = value;
			}
		}
		
		public decimal AvgOutValue
		{
			get
			{
				return mAvgOutValue;
			}
			set
			{
				mAvgOutValue = value;
			}
		}
		
		public decimal AvgOutQuantity
		{
			get
			{
				return mAvgOutQuantity;
			}
			set
			{
				mAvgOutQuantity = value;
			}
		}
		
		public decimal AvgInValue
		{
			get
			{
				return mAvgInValue;
			}
			set
			{
				mAvgInValue = value;
			}
		}
		
		public decimal AvgInQuantity
		{
			get
			{
				return mAvgInQuantity;
			}
			set
			{
				mAvgInQuantity = value;
			}
		}
		
		public decimal HighClosingValue
		{
			get
			{
				return mHighClosingValue;
			}
			set
			{
				mHighClosingValue = value;
			}
		}
		
		public decimal HighClosingQuantity
		{
			get
			{
				return mHighClosingQuantity;
			}
			set
			{
				mHighClosingQuantity = value;
			}
		}
		
		public decimal HighOutValue
		{
			get
			{
				return mHighOutValue;
			}
			set
			{
				mHighOutValue = value;
			}
		}
		
		public decimal HighOutQuantity
		{
			get
			{
				return mHighOutQuantity;
			}
			set
			{
				mHighOutQuantity = value;
			}
		}
		
		public decimal HighInValue
		{
			get
			{
				return mHighInValue;
			}
			set
			{
				mHighInValue = value;
			}
		}
		
		public decimal HighInQuantity
		{
			get
			{
				return mHighInQuantity;
			}
			set
			{
				mHighInQuantity = value;
			}
		}
		
		public decimal LowClosingValue
		{
			get
			{
				return mLowClosingValue;
			}
			set
			{
				mLowClosingValue = value;
			}
		}
		
		public decimal LowClosingQuantity
		{
			get
			{
				return mLowClosingQuantity;
			}
			set
			{
				mLowClosingQuantity = value;
			}
		}
		
		public decimal LowOutValue
		{
			get
			{
				return mLowOutValue;
			}
			set
			{
				mLowOutValue = value;
			}
		}
		
		public decimal LowOutQuantity
		{
			get
			{
				return mLowOutQuantity;
			}
			set
			{
				mLowOutQuantity = value;
			}
		}
		
		public decimal LowInValue
		{
			get
			{
				return mLowInValue;
			}
			set
			{
				mLowInValue = value;
			}
		}
		
		public decimal LowInQuantity
		{
			get
			{
				return mLowInQuantity;
			}
			set
			{
				mLowInQuantity = value;
			}
		}
		
		public DateTime dtHighClosing
		{
			get
			{
				return mdtHighClosing;
			}
			set
			{
				mdtHighClosing = value;
			}
		}
		
		public DateTime dtHighOutward
		{
			get
			{
				return mdtHighOutward;
			}
			set
			{
				mdtHighOutward = value;
			}
		}
		
		public DateTime dtHighInward
		{
			get
			{
				return mdtHighInward;
			}
			set
			{
				mdtHighInward = value;
			}
		}
		
		public DateTime dtLowClosing
		{
			get
			{
				return mdtLowClosing;
			}
			set
			{
				mdtLowClosing = value;
			}
		}
		
		public DateTime dtLowOutward
		{
			get
			{
				return mdtLowOutward;
			}
			set
			{
				mdtLowOutward = value;
			}
		}
		
		public DateTime dtLowInward
		{
			get
			{
				return mdtLowInward;
			}
			set
			{
				mdtLowInward = value;
			}
		}
		
		/// <summary>
		/// Null until assigned; assigning stores the caller's collection reference, so later
		/// changes to that collection show through here.
		/// </summary>
		public IMonthlyRowCollection MonthlyRows
		{
			get
			{
				return mMonthlyRows;
			}
			set
			{
				mMonthlyRows = value;
			}
		}
		#endregion
		#endregion
		
		#region Overridden Functions
		/// <summary>
		/// Output order is ColumnID, ClosingTotal, then the Avg, High and Low groups, each as In,
		/// Out and Closing with quantity before value, and finally the High then Low dates for In,
		/// Out and Closing: 26 parts joined by "; ". For example, a group with ColumnID "C1",
		/// ClosingTotal 10.5 and nothing else set starts "C1; 10.5; 0; 0" and, in an English
		/// culture, ends with six "01-Jan-01" dates.
		/// </summary>
		public override string ToString()
		{
			return this.ColumnID.ToString() + "; " +
			       this.ClosingTotal.ToString() + "; " +
			       this.AvgInQuantity.ToString() + "; " +
			       this.AvgInValue.ToString() + "; " +
			       this.AvgOutQuantity.ToString() + "; " +
			       this.AvgOutValue.ToString() + "; " +
			       this.AvgClosingQuantity.ToString() + "; " +
			       this.AvgClosingValue.ToString() + "; " +
			       this.HighInQuantity.ToString() + "; " +
			       this.HighInValue.ToString() + "; " +
			       this.HighOutQuantity.ToString() + "; " +
			       this.HighOutValue.ToString() + "; " +
			       this.HighClosingQuantity.ToString() + "; " +
			       this.HighClosingValue.ToString() + "; " +
			       this.LowInQuantity.ToString() + "; " +
			       this.LowInValue.ToString() + "; " +
			       this.LowOutQuantity.ToString() + "; " +
			       this.LowOutValue.ToString() + "; " +
			       this.LowClosingQuantity.ToString() + "; " +
			       this.LowClosingValue.ToString() + "; " +
			       this.dtHighInward.ToString("dd-MMM-yy") + "; " +
			       this.dtHighOutward.ToString("dd-MMM-yy") + "; " +
			       this.dtHighClosing.ToString("dd-MMM-yy") + "; " +
			       this.dtLowInward.ToString("dd-MMM-yy") + "; " +
			       this.dtLowOutward.ToString("dd-MMM-yy") + "; " +
			       this.dtLowClosing.ToString("dd-MMM-yy");
		}
		#endregion
	}
}
