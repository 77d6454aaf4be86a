/*
 * A VAT computation line holding assessable value, VAT amount, particulars text and a tax
 * classification id. It prints as "Particulars; VatAmount" and sorts through IComparable.
 */
namespace BELMEVEL.Reports.Collection.VATComputation
{
	using System;
	
	
	
	[Serializable()]
	public class Row : IRow, IComparable
	{
		#region Class Members
		private decimal mAssessableValue;
		
		
		private int mTaxClassificationID;
		
		
		private string mParticulars;
		
		
		private decimal mVatAmount;
		
		
		#region Public Properties
		public decimal AssessableValue
		{
			get
			{
				return mAssessableValue;
			}
			set
			{
				mAssessableValue = value;
			}
		}
		
		public decimal VatAmount
		{
			get
			{
				return mVatAmount;
			}
			set
			{
				mVatAmount = value;
			}
		}
		public string Particulars
		{
			get
			{
				return mParticulars;
			}
			set
			{
				mParticulars = value;
			}
		}
		
		public int TaxClassificationID
		{
			get
			{
				return mTaxClassificationID;
			}
			set
			{
				mTaxClassificationID = value;
			}
		}
		#endregion
		#endregion
		
		#region Overridden Functions
		public override string ToString()
		{
			return this.Particulars.ToString() + "; " +
			       this.VatAmount.ToString();
		}
		#endregion
		
		#region IComparable Members
		
		/// <summary>
		/// Orders by Particulars, then VatAmount, ignoring AssessableValue and TaxClassificationID;
		/// a null argument gives -1, and any argument that is not a Row throws ArgumentException.
		/// For example, ("Input", 5) against ("Input", 7) returns -1.
		/// </summary>
		public int CompareTo(object obj)
		{
			Row rhs;
			
			// Verify that the types are correct
			// and cast the argument to the correct
			// type.
			
			if (obj is Row)
			{
				rhs = (Row)obj;
			}
			else if (obj == null)
			{
				return -1;
			}
			else
			{
				throw new ArgumentException("obj is not the same type as this instance. ");
			}
			// The != test compares string contents, so two null Particulars fall through to the
			// amount test. string.CompareTo is culture-sensitive, and a null Particulars on this
			// instance throws when the other row's Particulars is non-null.
			if (this.Particulars != (rhs.Particulars))
			{
				return this.Particulars.CompareTo(rhs.Particulars);
			}
			if (this.VatAmount != (rhs.VatAmount))
			{
				return this.VatAmount.CompareTo(rhs.VatAmount);
			}
			return 0;
		}
		#endregion
	}
}
