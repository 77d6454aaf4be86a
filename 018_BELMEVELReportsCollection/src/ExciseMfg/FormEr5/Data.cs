/*
 * Holds the header fields and item rows of one form in a serializable container with simple
 * get/set properties.
 */
using System;
using BELMEVEL.Reports;

namespace BELMEVEL.Reports.Collection.ExciseMfg.FormEr5
{
	[Serializable]
	public class Data
	{

		private RowCollection mItemRows;

		private DateTime mDate1;

		private DateTime mDate2;

		private DateTime mReceiptDate;

		private string mNameOfManufacturer;

		private string mPanNumber;

		private string mPlace1;

		private string mPlace2;

		public DateTime ReceiptDate
		{
			get {return mReceiptDate;}
			set {mReceiptDate = value;}
		}

		public DateTime Date1
		{
			get {return mDate1;}
			set {mDate1 = value;}
		}

		public DateTime Date2
		{
			get {return mDate2;}
			set {mDate2 = value;}
		}

		public string NameOfManufacturer
		{
			get {return mNameOfManufacturer;}
			set {mNameOfManufacturer = value;}
		}

		public string PanNumber
		{
			get {return mPanNumber;}
			set {mPanNumber = value;}
		}

		public string Place1
		{
			get {return mPlace1;}
			set {mPlace1 = value;}
		}

		public string Place2
		{
			get {return mPlace2;}
			set {mPlace2 = value;}
		}

		public RowCollection ItemRows
		{
			get
			{
				// Created lazily on first read, so ItemRows never returns null; setting null only
				// resets it to a new empty collection on the next read.
				if (mItemRows == null)
					mItemRows = new RowCollection();
				return mItemRows;
			}
			set {mItemRows = value;}
		}

		public override string ToString()
		{
			// Returns an empty string, so logging or displaying this object shows nothing of its
			// contents.
			return "";
		}
	}
}
