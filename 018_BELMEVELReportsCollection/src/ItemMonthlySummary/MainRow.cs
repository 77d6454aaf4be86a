/*
 * Holds one main row of an item monthly summary: its monthly rows, a collection of column groups
 * and a separate single column group. It also keeps a closing total and Avg, High and Low figures
 * for the In, Out and Cl quantity and value pairs, with a dt date beside each High and Low. Every
 * member is a plain get/set with no checks, and nothing here computes one figure from another or
 * from the monthly rows. ToString lists all private instance fields by reflection as a readable
 * dump.
 */
using System;
using System.Xml.Serialization;

using System.Runtime.CompilerServices;

namespace BELMEVEL.Reports.Collection.ItemMonthlySummary
{
	/// <summary>
	/// Summary description for MainRow.
	/// </summary>
	[Serializable]
	public class MainRow : IMainRow
	{
		#region Member Variables

		/// <summary>
		/// Null until a caller sets MonthlyRows; the constructor creates none of the three members.
		/// </summary>
		MonthlyRowCollection	mMonthlyRows;
		MainRowColGroupCollection mCols;
		/// <summary>
		/// Kept apart from mCols: setting Col does not add it to Cols.
		/// </summary>
		MainRowColGroup mCol;		

		#endregion

		#region Constructor
		[MethodImpl(MethodImplOptions.NoInlining)]
		public MainRow() { }
		#endregion

		#region Properties

        public MonthlyRowCollection MonthlyRows
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return this.mMonthlyRows; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { this.mMonthlyRows = value; }
        }

        public MainRowColGroupCollection Cols
        {
            [MethodImpl(MethodImplOptions.NoInlining)]
            get { return mCols; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { mCols = value; }
        }

		public MainRowColGroup Col
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get { return mCol; }
			[MethodImpl(MethodImplOptions.NoInlining)]
			set { mCol = value; }
		}

		/// <summary>
		/// Like each decimal below, reads 0 until set, which a report cannot tell apart from a true
		/// zero.
		/// </summary>
		public decimal ClosingTotal
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public decimal AvgInQuan
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public decimal AvgInValue
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public decimal AvgOutQuan
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}


		public decimal AvgOutValue
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public decimal AvgClQuan
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public decimal AvgClValue
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		/// <summary>
		/// No rule ties a High figure to its Low or Avg counterpart or to its dt date; each is
		/// stored as given.
		/// </summary>
		public decimal HighInQuan
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public decimal HighInValue
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public decimal HighOutQuan
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public decimal HighOutValue
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public decimal HighClQuan
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public decimal HighClValue
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public decimal LowInQuan
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public decimal LowInValue
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public decimal LowOutQuan
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public decimal LowOutValue
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public decimal LowClQuan
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public decimal LowClValue
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		/// <summary>
		/// Like each dt date below, holds DateTime.MinValue until set, so an unset date prints as
		/// the first day of year one.
		/// </summary>
		public DateTime dtHighInward
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public DateTime dtHighOutward
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public DateTime dtHighClosing
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public DateTime dtLowInward
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public DateTime dtLowOutward
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		public DateTime dtLowClosing
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get;
			[MethodImpl(MethodImplOptions.NoInlining)]
			set;
		}

		#endregion

		#region Overridden Method
		[MethodImpl(MethodImplOptions.NoInlining)]
		public override string ToString()
		{ 
			Type	recType = this.GetType();
			int		fieldCount = 0;
			System.String	fieldString = String.Empty;
			// Instance and NonPublic together select private fields. Here these include the hidden
			// fields behind the auto-implemented properties, which appear under names that differ
			// from the property names, alongside mMonthlyRows, mCols and mCol.
			System.Reflection.FieldInfo[] fields = recType.GetFields(System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic);
			foreach (System.Reflection.FieldInfo field in fields)
			{
				if (fieldCount == 0)
				{
					// The first field is written with no leading separator, and later ones are
					// prefixed with ", ". A null field concatenates as empty text, so an unset
					// mMonthlyRows gives "mMonthlyRows = ".
					fieldString = field.Name + " = " + field.GetValue(this);
				}
				else
				{
					fieldString = fieldString + ", " + field.Name + " = " + field.GetValue(this);
				}
				fieldCount++;
			}
			// The text is built by repeated concatenation, so each of the 28 fields copies
			// everything gathered so far into a new string.
			return fieldString;
		}
		#endregion
	}
}
