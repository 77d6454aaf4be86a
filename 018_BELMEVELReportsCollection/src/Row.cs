using System;

namespace BELMEVEL.Reports.Collection
{
	namespace StockSummary
	{
		/// <summary>
		/// Row represents a stock item row used in the stock summary draderel component
		/// </summary>
		[Serializable()]
		public class Row : IRow, IComparable
		{
			#region Private Vars
			private string mName;
			private string mBatchName;
			private int mID;
			private int mGodownID;
			private string mIdentifier;
			/// <summary>
			/// Cols is never created by the constructor. It must be assigned before any of the
			/// named column properties below are used, or they throw NullReferenceException.
			/// </summary>
			private ColGroupCollection mCols;
			private RowCollection mRows;
			private string mSymbol;
			private int mDecimalPlaces;
			#endregion Private Vars;

			#region Implementation of IRow
			/// <summary>
            /// Name of the stock item
			/// </summary>
			public string Name
			{
				get {return mName;}
				set {mName = value;}
			}

			/// <summary>
			/// Batch Name of the stock item
			/// </summary>
			public string BatchName
			{
				get {return mBatchName;}
				set {mBatchName = value;}
			}

			/// <summary>
			/// GodownID of the stock item
			/// </summary>
			public int GodownID
			{
				get {return mGodownID;}
				set {mGodownID = value;}
			}
			/// <summary>
			/// ID of the stock item
			/// </summary>
			public int ID
			{
				get {return mID;}
				set {mID = value;}
			}
			/// <summary>
			/// Identifier of the stock item. This string identifies the stock item uniquely
			/// </summary>
			public string Identifier
			{
				get {return mIdentifier;}
				set {mIdentifier = value;}
			}
			/// <summary>
			/// Cols contains collection of Col items.
			/// </summary>
			public ColGroupCollection Cols
			{
				get {return mCols;}
				set {mCols = value;}
			}
			/// <summary>
			/// Rows contains the collection of sub row items if any
			/// </summary>
			public RowCollection Rows
			{
				get {return mRows;}
				set {mRows = value;}
			}
			/// <summary>
			/// Symbol of the stock item
			/// </summary>
			public string Symbol
			{
				get {return mSymbol;}
				set {mSymbol = value;}
			}
			/// <summary>
			/// Decimal places  used for display of values
			/// </summary>
			public int DecimalPlaces
			{
				get {return mDecimalPlaces;}
				set {mDecimalPlaces = value;}
			}
			#endregion Implementation of IRow
			/// <summary>What the row's drill-down opens (the first non-zero of details, ledger, stock
			/// item), with the voucher behind it and the currency and company the row was read in.</summary>
			public int StockItemID { get; set; }
			public int LedgerID { get; set; }
			public int DetailsID { get; set; }
			public int VoucherID { get; set; }
			public int VoucherType { get; set; }
			public int CatalogCurrencyId { get; set; }
			public int CatalogCompanyId { get; set; }
			/// <summary>The unit of the row's stock item: its Symbol and DecimalPlaces, kept on the row itself.</summary>
			public Row StockItemUnits { get { return this; } }

			/// <summary>
			/// Constructor
			/// </summary>
			public Row() {}
			/// <summary>
			/// Inward Column. Used for display of Inward quantity
			/// </summary>
			public Column Inward
			{
				get 
				{
					// The key strings used in each getter and its setter must stay identical. A
					// mismatch makes a value stored through the setter unreachable through the
					// getter.
					return this.Cols.GetItem("Inward");
				}
				set 
				{
					// The setter goes through Cols.Add under a fixed key. What happens when a key
					// is assigned a second time depends on ColGroupCollection.Add.
					this.Cols.Add("Inward",value);
				}
			}

			/// <summary>
			/// Outward Column. Used for display of Outward quantity
			/// </summary>
			public Column Outward
			{
				get 
				{
					return this.Cols.GetItem("Outward");
				}
				set 
				{
					this.Cols.Add("Outward",value);
				}
			}

			/// <summary>
			/// Opening Column. Used for display of Opening quantity
			/// </summary>
			public Column Opening
			{
				get 
				{
					return this.Cols.GetItem("Opening");
				}
				set 
				{
					this.Cols.Add("Opening",value);
				}
			}
			/// <summary>
			/// Consumption Column. Used for display of Consumption quantity
			/// </summary>
			public Column Consumption
			{
				get 
				{
					return this.Cols.GetItem("Consumption");
				}
				set 
				{
					this.Cols.Add("Consumption",value);
				}
			}
			/// <summary>
			/// OtherTransfers Column. Used for display of Other Transfers quantity
			/// </summary>
			public Column OtherTransfers
			{
				get 
				{
					return this.Cols.GetItem("OtherTransfers");
				}
				set 
				{
					this.Cols.Add("OtherTransfers",value);
				}
			}

			/// <summary>
			/// Closing Column. Used for display of Closing quantity
			/// </summary>
			public Column Closing
			{
				get 
				{
					return this.Cols.GetItem("Closing");
				}
				set 
				{
					this.Cols.Add("Closing",value);
				}
			}
			/// <summary>
			/// Returns the string representation of the stock item
			/// </summary>
			/// <returns>name of the stock item</returns>
			public override string ToString()
			{
				// This returns null when Name has not been set, so callers that build display text
				// should allow for that.
				return this.Name;
			}
			/// <summary>
			/// Implemenents the compare to function to support sorting of stock rows
			/// </summary>
			/// <param name="obj">the object to compare with</param>
			/// <returns>result of comparison</returns>
			public int CompareTo(object obj)
			{
				Row row = obj as Row;
				// A null argument also lands here, so CompareTo(null) throws ArgumentException
				// instead of returning a positive value as IComparable usually allows.
				if (null == row)
				{
					throw new ArgumentException("obj is not a Row");
				}
				// If this row's Name is null, this throws NullReferenceException. A null Name on
				// the other row sorts before any non-null name.
				return this.Name.CompareTo(row.Name);
			}
		}
	}
}
