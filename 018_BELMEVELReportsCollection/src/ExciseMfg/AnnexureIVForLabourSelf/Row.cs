/*
 * Carries one report row as a serializable set of numbered columns, each exposed through a plain
 * get/set property with no checks or derived values.
 */
using System;

namespace BELMEVEL.Reports.Collection.ExciseMfg.AnnexureIVForLabourSelf
{
	/// <summary>
	/// Because [Serializable] serializes the private fields, renaming or retyping them changes the
	/// stored form of any serialized rows.
	/// </summary>
	[Serializable]
	public class Row
	{

		/// <summary>
		/// Unset fields keep their defaults: DateTime.MinValue for dates, 0 for decimals and ints,
		/// and null for strings, so an empty column cannot be told from one never assigned.
		/// </summary>
		private DateTime mCol1;

		private DateTime mCol7Date;

		private DateTime mCol10Date;

		private DateTime mCol11;

		private string mCol2;

		private string mCol3;

		private string mCol6;

		private string mCol5;

		private string mCol15;

		private string mCol16;

		/// <summary>
		/// Col4 shares its column number with the int Col4No, just as Col7 splits into
		/// Col7Date/Col7No and Col10 into Col10Date/Col10Name; each part is stored on its own.
		/// </summary>
		private decimal mCol4;

		private decimal mCol12;

		private decimal mCol9;

		private decimal mCol13;

		private decimal mCol14;

		private string mCol8;

		private string mCol10Name;

		private int mCol4No;

		private int mCol7No;

		public DateTime Col1
		{
			get {return mCol1;}
			set {mCol1 = value;}
		}

		public DateTime Col11
		{
			get {return mCol11;}
			set {mCol11 = value;}
		}

		public DateTime Col10Date
		{
			get {return mCol10Date;}
			set {mCol10Date = value;}
		}

		public int Col4No
		{
			get {return mCol4No;}
			set {mCol4No = value;}
		}

		public string Col2
		{
			get {return mCol2;}
			set {mCol2 = value;}
		}

		public string Col5
		{
			get {return mCol5;}
			set {mCol5 = value;}
		}

		public string Col10Name
		{
			get {return mCol10Name;}
			set {mCol10Name = value;}
		}

		public string Col3
		{
			get {return mCol3;}
			set {mCol3 = value;}
		}

		public string Col6
		{
			get {return mCol6;}
			set {mCol6 = value;}
		}

		public string Col16
		{
			get {return mCol16;}
			set {mCol16 = value;}
		}

		public string Col15
		{
			get {return mCol15;}
			set {mCol15 = value;}
		}

		public decimal Col4
		{
			get {return mCol4;}
			set {mCol4 = value;}
		}

		public decimal Col9
		{
			get {return mCol9;}
			set {mCol9 = value;}
		}

		public decimal Col12
		{
			get {return mCol12;}
			set {mCol12 = value;}
		}

		public decimal Col13
		{
			get {return mCol13;}
			set {mCol13 = value;}
		}

		public decimal Col14
		{
			get {return mCol14;}
			set {mCol14 = value;}
		}

		public int Col7No
		{
			get {return mCol7No;}
			set {mCol7No = value;}
		}

		public DateTime Col7Date
		{
			get {return mCol7Date;}
			set {mCol7Date = value;}
		}

		public string Col8
		{
			get {return mCol8;}
			set {mCol8 = value;}
		}
	}
}
