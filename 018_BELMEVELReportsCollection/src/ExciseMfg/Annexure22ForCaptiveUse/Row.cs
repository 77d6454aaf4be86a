/*
 * Holds one serializable line of a report as plain fields behind get/set properties, with no logic
 * of its own, for a caller to fill and read back. Nothing here checks or rounds a value, so dates,
 * counts and amounts come out exactly as they went in.
 */
namespace BELMEVEL.Reports.Collection.ExciseMfg.Annexure22ForCaptiveUse
{
  using System;

  /// <summary>
  /// Summary description for Row.
  /// </summary>
  [Serializable]
  public class Row
  {
    /// <summary>
    /// Left unset, InvoiceDate stays DateTime.MinValue, the default of the struct, rather than any
    /// null value.
    /// </summary>
    DateTime mInvoiceDate;
    public DateTime InvoiceDate
    {
      get { return mInvoiceDate; }
      set { mInvoiceDate = value; }
    }

    int mCol4No;
    public int Col4No
    {
      get { return mCol4No; }
      set { mCol4No = value; }
    }

    string mCol1Name;
    public string Col1Name
    {
      get { return mCol1Name; }
      set { mCol1Name = value; }
    }

    string mHoursInWords;
    public string HoursInWords
    {
      get { return mHoursInWords; }
      set { mHoursInWords = value; }
    }

    string mCol1Address;
    public string Col1Address
    {
      get { return mCol1Address; }
      set { mCol1Address = value; }
    }

    string mInvoiceNo;
    public string InvoiceNo
    {
      get { return mInvoiceNo; }
      set { mInvoiceNo = value; }
    }

    string mDescription;
    public string Description
    {
      get { return mDescription; }
      set { mDescription = value; }
    }

    string mCol4Marks;
    public string Col4Marks
    {
      get { return mCol4Marks; }
      set { mCol4Marks = value; }
    }

    decimal mCol5;
    public decimal Col5
    {
      get { return mCol5; }
      set { mCol5 = value; }
    }

    decimal mCol6;
    public decimal Col6
    {
      get { return mCol6; }
      set { mCol6 = value; }
    }

    /// <summary>
    /// Col7, Col7SubHeading and Col8 start as empty strings, so reading them before any set gives
    /// "" rather than null, unlike the other string fields here; setting null still stores null.
    /// </summary>
    string mCol7 = "";
    public string Col7
    {
      set { mCol7 = value; }
      get { return mCol7; }
    }

    string mCol7SubHeading = "";
    public string Col7SubHeading
    {
      set { mCol7SubHeading = value; }
      get { return mCol7SubHeading; }
    }

    string mCol8 = "";
    public string Col8
    {
      set { mCol8 = value; }
      get { return mCol8; }
    }
  }
}
