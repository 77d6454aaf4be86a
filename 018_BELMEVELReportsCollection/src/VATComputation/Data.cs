/*
 * Report data for a VAT computation: a name, an assessable value, a VAT amount and four row
 * collections for input tax, output tax, other input tax and other output tax. The collections and
 * amounts are plain properties set by whoever builds the report. ToString writes the header
 * values, then a heading for each of the four sections in a fixed order followed by that section's
 * rows at level 1, then an end marker.
 */
using System;
using System.Xml.Serialization;


namespace BELMEVEL.Reports.Collection.VATComputation
{
	[ Serializable ]
	public class Data : IData
	{
		/// <summary>
		/// The four collections are null until assigned, since no constructor creates them.
		/// </summary>
		private IRowCollection mInputTax;
		private IRowCollection mOutputTax;
		private IRowCollection mInputTaxOthers;
		private IRowCollection mOutputTaxOthers;
		private string mName;
		/// <summary>
		/// Stored as given; neither value is summed from the row collections here.
		/// </summary>
		private decimal mAssessableValue;
		private decimal mVATAmount;

		public IRowCollection OutputTaxOthers
		{
			get
			{
				return mOutputTaxOthers;
			}
			set
			{
				mOutputTaxOthers = value;
			}
		}

		public IRowCollection InputTaxOthers
		{
			get
			{
				return mInputTaxOthers;
			}
			set
			{
				mInputTaxOthers = value;
			}
		}

		public IRowCollection OutputTax
		{
			get
			{
				return mOutputTax;
			}
			set
			{
				mOutputTax = value;
			}
		}

		public IRowCollection InputTax
		{
			get
			{
				return mInputTax;
			}
			set
			{
				mInputTax = value;
			}
		}

		public string Name
		{
			get { return mName; }
			set { mName = value; }
		}

		public decimal AssessableValue
		{
			get { return mAssessableValue; }
			set { mAssessableValue = value; }
		}

		public decimal VATAmount
		{
			get { return mVATAmount; }
			set { mVATAmount = value; }
		}

		public override string ToString()
		{
			System.Text.StringBuilder s = new System.Text.StringBuilder();
			
			s.AppendFormat("{0} Data |\tName:\t{1}", new string('-', 8), this.Name);
			s.AppendFormat("\n| AssessableValue:\t{0}", this.AssessableValue);
			s.AppendFormat("\n| VATAmount:\t{0}", this.VATAmount);
			
			// Each heading is written before its null check, so all four headings appear even when
			// a collection is null or empty and no rows follow it.
			s.AppendFormat("\n{0} InputTax:", new string('-', 4));
			if(this.InputTax!=null)
				this.InputTax.ForEach(delegate(IRow item) { Utility.Data.ToString(s, 1, item); });
				
			s.AppendFormat("\n{0} OutputTax:", new string('-', 4));
			if(this.OutputTax!=null)
				this.OutputTax.ForEach(delegate(IRow item) { Utility.Data.ToString(s, 1, item); });
				
			s.AppendFormat("\n{0} InputTaxOthers:", new string('-', 4));
			if(this.InputTaxOthers!=null)
				this.InputTaxOthers.ForEach(delegate(IRow item) { Utility.Data.ToString(s, 1, item); });
			
			s.AppendFormat("\n{0} OutputTaxOthers:", new string('-', 4));
			if(this.OutputTaxOthers!=null)
				this.OutputTaxOthers.ForEach(delegate(IRow item) { Utility.Data.ToString(s, 1, item); });
				
			// The closing marker mirrors the eight-dash opening one, which brackets the whole
			// dump.
			s.AppendFormat("\n{0} End of Data |", new string('-', 8));
			
			return s.ToString();
		}
	}
}
