/*
 * Carries the header values for a letter as settable properties with no checks, and builds a
 * one-line text of them for display.
 */
namespace BELMEVEL.Reports.Collection.ExciseMfg.ErILetter {
	
	
	[System.Serializable()]
	public class Data {
		#region Class Members
		private System.DateTime mDate1;
		private string mName;
		private string mDivision;
		private string mRange;
		private string mCommissionarate;
		
		#region Public Properties
		public System.DateTime Date1 {
			get {
				return this.mDate1;
			}
			set {
				this.mDate1 = value;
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
		
		public string Division {
			get {
				return this.mDivision;
			}
			set {
				this.mDivision = value;
			}
		}
		
		public string Range {
			get {
				return this.mRange;
			}
			set {
				this.mRange = value;
			}
		}
		
		public string Commissionarate {
			get {
				return this.mCommissionarate;
			}
			set {
				this.mCommissionarate = value;
			}
		}
		#endregion
		#endregion
		
		#region Overridden Functions
		/// <summary>
		/// Every string property must be set first, because calling ToString on a null string
		/// throws NullReferenceException; Date1 can stay unset and then prints as 01-Jan-01.
		/// </summary>
		public override string ToString() {
			return this.Date1.ToString("dd-MMM-yy") + "; " 
			+ this.Name.ToString() + "; " 
			+ this.Division.ToString() + "; " 
			+ this.Range.ToString() + "; " 
			+ this.Commissionarate.ToString();
		}
		#endregion
	}
}
