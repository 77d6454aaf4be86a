/*
 * Holds one RTV form: the reporting period, a dated header with name, address, range and division,
 * the item rows and eight quantity totals. Every property is a plain stored value. Nothing here
 * adds the rows into the totals or checks that they agree, so whoever fills this object must set
 * each total itself.
 */
using System;

namespace BELMEVEL.Reports.Collection.ExciseMfg.FormRTV{
    [Serializable]
    public class Data {
        /// <summary>
        /// Null until assigned, since no constructor creates the collection.
        /// </summary>
        private RowCollection mItemRows;		
	/// <summary>
	/// The period bounds are stored as given, and nothing checks that FromDate falls on or before
	/// ToDate.
	/// </summary>
	private DateTime mFromDate;
	private DateTime mToDate;
	private DateTime mTodayDate;
	private string mName;
	private string mAddress;
	private string mRange;
	private string mDivision;
	/// <summary>
	/// These totals start at zero and stay there unless set. None is derived from another, so
	/// TotalQty is not worked out from opening plus received quantity here.
	/// </summary>
	private decimal mTotalOpQty;
	private decimal mTotalReceivedQty;
	private decimal mTotalQty;
	private decimal mTotalUsedQty;
	private decimal mTotalExcisableQty;
	private decimal mTotalOtherQty;
	private decimal mTotalWastedQty;
	private decimal mTotalClosingQty;
	
	public DateTime TodayDate {
		get { return mTodayDate; }
		set { mTodayDate = value; }
	}
	
	public DateTime FromDate {
		get { return mFromDate; }
		set { mFromDate = value; }
	}
	
	public DateTime ToDate {
		get { return mToDate; }
		set { mToDate = value; }
	}
	
	public string Name {
		get { return mName; }
		set { mName = value; }
	}
	
	public string Address {
		get { return mAddress; }
		set { mAddress = value; }
	}
	
	public string Range {
		get { return mRange; }
		set { mRange = value; }
	}
	
	public string Division {
		get { return mDivision; }
		set { mDivision = value; }
	}
	
	public RowCollection ItemRows
	{
		get	{return mItemRows;}
		set	{mItemRows=value;}
	}
	
	public decimal TotalOpQty {
		get { return mTotalOpQty; }
		set { mTotalOpQty = value; }
	}
	
	public decimal TotalReceivedQty {
		get { return mTotalReceivedQty; }
		set { mTotalReceivedQty = value; }
	}
	
	public decimal TotalQty {
		get { return mTotalQty; }
		set { mTotalQty = value; }
	}
	
	public decimal TotalUsedQty {
		get { return mTotalUsedQty; }
		set { mTotalUsedQty = value; }
	}
	
	public decimal TotalExcisableQty {
		get { return mTotalExcisableQty; }
		set { mTotalExcisableQty = value; }
	}
	
	public decimal TotalOtherQty {
		get { return mTotalOtherQty; }
		set { mTotalOtherQty = value; }
	}
	
	public decimal TotalWastedQty {
		get { return mTotalWastedQty; }
		set { mTotalWastedQty = value; }
	}
	
	public decimal TotalClosingQty {
		get { return mTotalClosingQty; }
		set { mTotalClosingQty = value; }
	}
	
        public override string ToString(){
            System.Text.StringBuilder s = new System.Text.StringBuilder();
            return s.ToString();
        }
    }
}
