/*
 * A serializable typed collection of VAT computation IRow items that also carries VAT amount and
 * assessable value totals. Its text form is the concatenated ToString output of its rows.
 */
using System;
using System.Text;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.VATComputation {
	[Serializable]
	public class RowCollection : MyCollection<IRow>, IRowCollection, System.ComponentModel.ITypedList {

		/// <summary>
		/// Both totals start at zero and are only stored. Adding or removing rows does not update
		/// them, so whoever fills the collection must set them.
		/// </summary>
		private decimal mVatAmount = decimal.Zero;
		private decimal mAssessableValue = decimal.Zero;

		#region Properties

		public decimal VatAmount {
			get { return mVatAmount; }
			set { mVatAmount = value; }
		}
		public decimal AssessableValue {
			get { return mAssessableValue; }
			set { mAssessableValue = value; }
		}
		#endregion Properties
		#region Methods

		public override string ToString() {
			System.Text.StringBuilder s = new System.Text.StringBuilder();
			ForEach(delegate(IRow item) { s.Append(item.ToString()); });
			return s.ToString();
		}

		#endregion Methods
	}

}
