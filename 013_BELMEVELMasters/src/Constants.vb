''' <summary>
''' Collects the shared constants of the master screens: message texts, column names of unit, item
''' type, stock group and stock item rows, voucher row codes, and date format strings. Every member
''' is a Const, so its value is compiled into each caller, and a change only takes effect in
''' assemblies that are rebuilt. Several codes share a value, so code that compares against one also
''' matches the other.
''' </summary>
Public Class Constants
    ' Messages of the master screens (shown through ErrorHandler.CleanString).
    ''' <summary>Starts the under-view entry of a master not saved yet.</summary>
    Public Const MSG_NEW As String = "<New> "
    Public Const ERR_LOAD As String = "The data could not be loaded."
    ''' <summary>
    ''' frmTender.InternalSave shows this text for any exception that is not an
    ''' ApplicationException, and the save then returns False.
    ''' </summary>
    Public Const ERR_SAVE As String = "The data could not be saved."
    ''' <summary>
    ''' frmTender.DeleteEntry shows this text whenever tender.Delete throws, whatever the cause.
    ''' </summary>
    Public Const UI_CANT_DEL As String = "This record is in use and cannot be deleted."
    ''' <summary>
    ''' frmTender.InternalSave raises this text in an ApplicationException when the tender name is
    ''' empty after trimming.
    ''' </summary>
    Public Const UI_REQUIREDTYPE As String = "Please select a type."
    Public Const UI_REQUIRED_MRP As String = "Please select an MRP entry."
    ''' <summary>Caption of the master screens' message boxes.</summary>
    Public Const gblMessageHeading As String = "Masters"
    ' Column names of the unit of measure, type of item and stock group rows (their _dataCache).
    Public Const cALTERID As String = "AlterID"
    Public Const cFLD_NAME As String = "Name"
    Public Const cFLD_DESCRIPTION As String = "Description"
    Public Const cFLD_eTYPEOFITEM As String = "TypeOfItem"
    Public Const cFLD_UOM_FORMALNAME As String = "FormalName"
    Public Const cFLD_ISSIMPLE As String = "IsSimple"
    Public Const cFLD_DECIMALPLACES As String = "DecimalPlaces"
    ''' <summary>
    ''' Same text as STOCKITEM_CONVERSION, so both constants name a column called Conversion.
    ''' </summary>
    Public Const cFLD_CONVERSION As String = "Conversion"
    Public Const cFLD_UOM_BASEUNIT_ID As String = "BaseUnitID"
    Public Const cFLD_UOM_BASEUNIT_NAME As String = "BaseUnitName"
    Public Const cFLD_UOM_ADDITIONALUNIT_ID As String = "AdditionalUnitID"
    Public Const cFLD_UOM_ADDITIONALUNIT_NAME As String = "AdditionalUnitName"
    ''' <summary>First number of the automatic codes of new masters.</summary>
    Public Const AUTO_INCREMENT_START As Integer = 1
    ''' <summary>ID of the primary stock group (the root of the stock groups).</summary>
    Public Const PRIMARY_STOCK_GROUP_ID As Integer = 1
    ''' <summary>The master ID that stands for "no master": a screen given it creates a new entry.</summary>
    Public Const PRIMARYCONNECTIONID As Integer = 0
    ' Column names of the stock item row (StockItem).
    Public Const STOCKITEM_ADDITIONALUNITS As String = "AlternateID"
    ''' <summary>
    ''' The constant names and the column texts differ: the base unit is read from UnitID and the
    ''' additional unit from AlternateID.
    ''' </summary>
    Public Const STOCKITEM_BASEUNITS As String = "UnitID"
    Public Const STOCKITEM_BASICQTY As String = "Basicqty"
    Public Const STOCKITEM_CATEGORYID As String = "Categoryid"
    Public Const STOCKITEM_CONVERSION As String = "Conversion"
    Public Const STOCKITEM_COSTINGMETHOD As String = "Costingmethod"
    Public Const STOCKITEM_DENOMINATOR As String = "Denominator"
    ''' <summary>
    ''' Same text as cFLD_DESCRIPTION, so unit, group and item rows all use a column named
    ''' Description.
    ''' </summary>
    Public Const STOCKITEM_DESCRIPTION As String = "Description"
    Public Const STOCKITEM_EXCISEMFGABETMENT As String = "Excisemfgabetment"
    Public Const STOCKITEM_EXPIRYDATES As String = "Expirydates"
    Public Const STOCKITEM_IGNORENEGATIVESTOCK As String = "Ignorenegativestock"
    Public Const STOCKITEM_IGNOREPHYSICALDIFFERENCE As String = "Ignorephysicaldifference"
    Public Const STOCKITEM_ISDEFAULTLEDGERS As String = "Isdefaultledgers"
    Public Const STOCKITEM_ISMRPINCLTAX As String = "Ismrpincltax"
    Public Const STOCKITEM_ISRATEINCLVAT As String = "Israteinclvat"
    Public Const STOCKITEM_ISSTANDARDRATES As String = "Isstandardrates"
    Public Const STOCKITEM_ITEMNAME As String = "Itemname"
    Public Const STOCKITEM_MAINTAINBATCHES As String = "Maintainbatches"
    Public Const STOCKITEM_MAINTAINCOMPONENTS As String = "Maintaincomponents"
    Public Const STOCKITEM_OPENINGBALANCE As String = "Openingbalance"
    Public Const STOCKITEM_OPENINGRATE As String = "Openingrate"
    Public Const STOCKITEM_OPENINGVALUE As String = "Openingvalue"
    Public Const STOCKITEM_PARENTGROUPID As String = "Parentgroupid"
    Public Const STOCKITEM_PARTNUMBER As String = "Partnumber"
    Public Const STOCKITEM_RATEOFEXCISE As String = "Rateofexcise"
    Public Const STOCKITEM_RATEOFMRP As String = "Rateofmrp"
    Public Const STOCKITEM_REMARKS As String = "Remarks"
    Public Const STOCKITEM_SAT As String = "Sat"
    Public Const STOCKITEM_TARIFFTYPE As String = "Tarifftype"
    Public Const STOCKITEM_TRACKDATEOFMFG As String = "Trackdateofmfg"
    Public Const STOCKITEM_TREATPURCHASEASCONSUMED As String = "Treatpurchaseasconsumed"
    Public Const STOCKITEM_TREATREJECTSASSCRAP As String = "Treatrejectsasscrap"
    Public Const STOCKITEM_TREATSALESMANUFACTURED As String = "Treatsalesmanufactured"
    Public Const STOCKITEM_USEEXPIREDBATCHES As String = "Useexpiredbatches"
    Public Const STOCKITEM_VALUATIONMETHOD As String = "Valuationmethod"
    Public Const STOCKITEM_VAT As String = "Vat"
    Public Const STOCKITEM_WARRANTYPERIODID As String = "Warrantyperiodid"
    Public Const MainLocation As Integer = 2
    Public Const PrimaryBatch As String = "Primary Batch"
    ''' <summary>
    ''' A single comma, used where several values are joined into one string or split back out.
    ''' </summary>
    Public Const DELIMITER As String = ","
    Public Const V_ADDITIONALCOST As String = "AC"
    Public Const V_BATCHALLOCATIONDETAILS As String = "BD"
    Public Const V_TRACKINGROW As String = "T"
    Public Const V_DETAILSROW As String = "D"
    ''' <summary>
    ''' Starts with the non-printing character ChrW(20), so it never equals the typed text " New
    ''' Number".
    ''' </summary>
    Public Const NEW_NUMBER As String = ChrW(20) & " New Number"
    Public Const V_TRACK_NO As String = "Tracking No. :"
    Public Const V_ORDER_NO As String = "Order No. :"
    Public Const V_DUE_ON As String = "Due on :"
    Public Const I_DESCRIPTION_ROW As String = "Desc"
    Public Const V_COSTALLOCATIONS As String = "C"
    Public Const V_BILLWISEDETAILS As String = "B"
    Public Const V_LEDGER As String = "L"
    Public Const V_TAXLEDGERS As String = "TaxLedgers"
    Public Const V_ITEM As String = "I"
    Public Const V_ITEMROW As String = "ItemRow"
    Public Const V_AMOUNTROW As String = "AmountRow"
    Public Const V_ACCOUNTINGDETAILS As String = "A"
    ''' <summary>
    ''' Has the same value "I" as V_ITEM, so a test against either code matches both.
    ''' </summary>
    Public Const V_INVENTORYDETAILS As String = "I"
    Public Const V_RATE As String = "Rate"
    ''' <summary>
    ''' Two-digit day, two-digit month and four-digit year, joined by hyphens.
    ''' </summary>
    Public Const DDMMYYYY As String = "dd-MM-yyyy"
    ''' <summary>
    ''' MMMM writes the full month name of the current culture, before the two-digit day and the
    ''' year.
    ''' </summary>
    Public Const MMMMDDYYYY As String = "MMMM/dd/yyyy"
    Public Const DDMMMMYYYY As String = "dd/MMMM/yyyy"
    ''' <summary>
    ''' Gives only the full weekday name.
    ''' </summary>
    Public Const DDDD As String = "dddd"
    ''' <summary>
    ''' Day without a leading zero, abbreviated month name, and four-digit year.
    ''' </summary>
    Public Const DMMMYYYY As String = "d-MMM-yyyy"
End Class
