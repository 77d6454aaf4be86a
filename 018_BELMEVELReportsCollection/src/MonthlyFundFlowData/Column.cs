/*
 * Holds one named column of a monthly fund flow report: its rows, a total, and opening, closing
 * and fund-flow grand totals and averages. The name is given at construction, and every value is a
 * plain get/set with no checks. No total or average is worked out from Rows here, so each holds
 * only what a caller stores. ToString dumps every private instance field by reflection.
 */
using System;
using System.Xml.Serialization;

using System.Runtime.CompilerServices;

namespace BELMEVEL.Reports.Collection.MonthlyFundFlowData
{
	/// <summary>
	/// Summary description for Column.
	/// </summary>
	[Serializable]
	public class Column : IColumn
	{
		#region Member Variables

		/// <summary>
		/// Null until a caller assigns Rows; the constructor stores only the name.
		/// </summary>
		IRowCollection mRows;
		/// <summary>
		/// Like each decimal field here, reads 0 until set, and is not kept in step with Rows or
		/// the grand totals.
		/// </summary>
		decimal		 mTotal;
		string		 mcolumnName;
        decimal      mOpeningGrandTotal;
		decimal		 mClosingGrandTotal;
		decimal		 mFundFlowGrandTotal;
		decimal		 mOpeningAverage;
		decimal		 mClosingAverage;
		decimal		 mFundFlowAverage;

		#endregion

		#region Constructor
		/// <summary>
		/// The name argument is stored as columnName, which can also be set through its own property.
		/// </summary>
		[MethodImpl(MethodImplOptions.NoInlining)]
		public Column(string name) { mcolumnName = name; }

        #endregion

        #region Properties

		public IRowCollection Rows
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get { return mRows; }
			[MethodImpl(MethodImplOptions.NoInlining)]
			set { mRows = value; }
		}

		public decimal Total
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get { return mTotal; }
			[MethodImpl(MethodImplOptions.NoInlining)]
			set { mTotal = value; }
		}

		/// <summary>
		/// Accepts null or empty text without complaint, both here and through the constructor.
		/// </summary>
		public string columnName
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get { return mcolumnName; }
			[MethodImpl(MethodImplOptions.NoInlining)]
			set { mcolumnName = value; }
		}

		public decimal FundFlowGrandTotal
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get { return mFundFlowGrandTotal; }
			[MethodImpl(MethodImplOptions.NoInlining)]
			set { mFundFlowGrandTotal = value; }
		}

		public decimal ClosingGrandTotal
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get { return mClosingGrandTotal; }
			[MethodImpl(MethodImplOptions.NoInlining)]
			set { mClosingGrandTotal = value; }
		}

		public decimal OpeningGrandTotal
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get { return mOpeningGrandTotal; }
			[MethodImpl(MethodImplOptions.NoInlining)]
			set { mOpeningGrandTotal = value; }
		}

		public decimal FundFlowAverage
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get { return mFundFlowAverage; }
			[MethodImpl(MethodImplOptions.NoInlining)]
			set { mFundFlowAverage = value; }
		}

		public decimal ClosingAverage
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get { return mClosingAverage; }
			[MethodImpl(MethodImplOptions.NoInlining)]
			set { mClosingAverage = value; }
		}

		public decimal OpeningAverage
		{
			[MethodImpl(MethodImplOptions.NoInlining)]
			get { return mOpeningAverage; }
			[MethodImpl(MethodImplOptions.NoInlining)]
			set { mOpeningAverage = value; }
		}

        #endregion

        #region Overridden Function
        [MethodImpl(MethodImplOptions.NoInlining)]
		public override string ToString()
		{ 
			Type	recType = this.GetType();
			int		fieldCount = 0;
			System.String	fieldString = String.Empty;
			// All nine fields are declared explicitly, so the dump uses these m-prefixed names.
			// For example, a column made with "Cash" and nothing else set prints "mRows = , mTotal
			// = 0, mcolumnName = Cash, ...", though reflection does not promise declaration order.
			System.Reflection.FieldInfo[] fields = recType.GetFields(System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic);
			foreach (System.Reflection.FieldInfo field in fields)
			{
				if (fieldCount == 0)
				{
					fieldString = field.Name + " = " + field.GetValue(this);
				}
				else
				{
					fieldString = fieldString + ", " + field.Name + " = " + field.GetValue(this);
				}
				fieldCount++;
			}
			// Decimals are turned to text with the current culture's format during concatenation,
			// so separators in the result can differ between machines.
			return fieldString;
		}
		#endregion
	}
}
