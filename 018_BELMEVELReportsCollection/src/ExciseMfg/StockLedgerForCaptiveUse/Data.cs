/*
 * Groups a reporting period, a name and the collection of item rows for one ledger, each set
 * freely through its property.
 */
namespace BELMEVEL.Reports.Collection.ExciseMfg.StockLedgerForCaptiveUse {
	
	
	[System.Serializable()]
	public class Data {
		#region Class Members
		private System.DateTime mFromDate;
		private System.DateTime mToDate;
		private RowCollection mItemRows;
		private string mName;
		
		#region Public Properties
		public System.DateTime FromDate {
			get {
				return this.mFromDate;
			}
			set {
				this.mFromDate = value;
			}
		}
		public System.DateTime ToDate {
			get {
				return this.mToDate;
			}
			set {
				this.mToDate = value;
			}
		}
		public string Name {
			get {
				return this.mName;
			}
			set {
				this.mName = value;
			}
		}
		public RowCollection ItemRows {
			get {
				return this.mItemRows;
			}
			set {
				this.mItemRows = value;
			}
		}
		
		#endregion
		#endregion
		
		#region Overridden Functions
		/// <summary>
		/// Only the two dates and Name are printed, so ItemRows may be null here while a null Name
		/// throws NullReferenceException.
		/// </summary>
		public override string ToString() {
			return this.FromDate.ToString("dd-MMM-yy") + "; " 
			+ this.ToDate.ToString("dd-MMM-yy") + "; " 
			+ this.Name.ToString();
		}
		#endregion
	}
}
