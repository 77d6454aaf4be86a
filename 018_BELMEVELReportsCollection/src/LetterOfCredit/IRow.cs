/*
 * Describes one row as a flat record: strings for parties, banks, shipment details and document
 * references; decimals for amounts, costs and quantities; DateTime values for dates; and two
 * integer numbers. It extends IComparable, so rows can be sorted, and the implementing class
 * decides which field the order uses.
 */
using System;

namespace BELMEVEL.Reports.Collection.LetterOfCredit
{
	#region Interface
    public interface IRow : IComparable
    {
        string ToString();
        /// <summary>
        /// DateTime is a struct, so none of the date properties in this interface can hold null; a
        /// date that was never filled in still has some DateTime value.
        /// </summary>
        DateTime ProformaInvoiceDate { get; set; }
        string IndentorName { get; set; }
        string ProformaInvoiceNo { get; set; }
        string NameOfMaterials { get; set; }
        string SupplierName { get; set; }
        decimal TotalIndentValue { get; set; }
        decimal TotalIndentQty { get; set; }
        DateTime LastdateOfShipment { get; set; }
        DateTime LcExpiryDate { get; set; }
        DateTime EtdrDate { get; set; }
        DateTime EtaPortDate { get; set; }
        DateTime EtaFactoryDate { get; set; }
        string Currency { get; set; }
        string ModeOfPurchase { get; set; }
        string LcOpeningbank { get; set; }
        string LcOpeningbranch { get; set; }
        string LcApplicantName { get; set; }
        string InsuranceCompany { get; set; }
        string AdvisingBank { get; set; }
        string AdvisingBranch { get; set; }
        string AdvThroughBank { get; set; }
        string AdvThroughBranch { get; set; }
        string DraftdrawnAt { get; set; }
        string LCANo { get; set; }
        string HsCode { get; set; }
        string CountryOfOrigin { get; set; }
        string PortOfdesination { get; set; }
        string TransportationMode { get; set; }
        string PartShipment { get; set; }
        string TransShipment { get; set; }
        /// <summary>
        /// The decimal block from LcAmount to GoodsReceivedQty mixes amounts, costs, quantities and
        /// CurrencyRate under one type, so the interface itself does not separate quantities from
        /// money.
        /// </summary>
        decimal LcAmount { get; set; }
        decimal LcOpeningMargin { get; set; }
        decimal LcClosingMargin { get; set; }
        decimal BankComm { get; set; }
        decimal PntCost { get; set; }
        decimal FccAmount { get; set; }
        decimal BankInt { get; set; }
        decimal OthersCost { get; set; }
        decimal AssessableValue { get; set; }
        decimal CustomDuty { get; set; }
        decimal VatAmount { get; set; }
        decimal AitAmount { get; set; }
        decimal IdscAmount { get; set; }
        decimal DfVat { get; set; }
        decimal SdAmount { get; set; }
        decimal PsiCharge { get; set; }
        decimal MiscExp { get; set; }
        decimal CfComm { get; set; }
        decimal CfLessComm { get; set; }
        decimal LcAmendentCost { get; set; }
        decimal TransportCost { get; set; }
        decimal HandlingCost { get; set; }
        decimal JettyCost { get; set; }
        decimal CustomInvoiceValue { get; set; }
        decimal CommInvoiceValue { get; set; }
        decimal InsuranceAmount { get; set; }
        decimal CommInvoiceQty { get; set; }
        decimal CurrencyRate { get; set; }
        decimal GoodsReceivedQty { get; set; }
        DateTime ClearingDate { get; set; }
        DateTime CommInvoiceDate { get; set; }
        DateTime BillOfEntryDate { get; set; }
        DateTime BlAwbCnDate { get; set; }
        DateTime CurrencyFixingDate { get; set; }
        DateTime DocSendDate { get; set; }
        DateTime GoodsReceivedDate { get; set; }
        /// <summary>
        /// InsCoverNoteNo and BLAWBCNNo are int, unlike the string reference numbers that follow,
        /// so they cannot store letters or leading zeros.
        /// </summary>
        int InsCoverNoteNo { get; set; }
        int BLAWBCNNo { get; set; }
        /// <summary>
        /// LocalCurrencyBdt holds text, not a number.
        /// </summary>
        string LocalCurrencyBdt { get; set; }
        string CfCompany { get; set; }
        string VesselName { get; set; }
        string VoyageNo { get; set; }
        string PortOfLoading { get; set; }
        string CommInvoiceNo { get; set; }
        string BillOfEntryNo { get; set; }
    }
	#endregion
}
