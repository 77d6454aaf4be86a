-- Company.sql: the schema of a company database, run once by the setup assistant
-- (SetupAssistant.CreateNewCompanySQLServer) on the new, empty database. Batches are
-- separated by lines holding only GO. Each table carries the columns the program's own SQL,
-- data classes and screens read and write; the comment above each names its users.
-- Plain T-SQL: it runs on SQL Server and on the database stand-in (stubs/SqlServer).

-- ===================================================================================
-- Login and users (004 DlgLogin, CompanyAccount.IsOwner / HasOnlyOneUserAndWithoutPassward,
-- CompanyCollection.OpenCompany). Username and Password hold cPublic.Encrypt of the text.
-- UserID 0 is the company's owner (the administrator the setup assistant creates).
-- Authentication is 1 when the user has a password; UserPassword likewise.
-- ===================================================================================
CREATE TABLE Users (
    UserID int NOT NULL PRIMARY KEY,
    Username nvarchar(255) NOT NULL,
    Password nvarchar(255) NULL,
    FullName nvarchar(100) NULL,
    Admin int NOT NULL DEFAULT 0,
    Authentication int NOT NULL DEFAULT 0,
    UserPassword int NOT NULL DEFAULT 0
)
GO

-- Who is logged in to the company, and from which computer (DlgLogin single-session check).
CREATE TABLE tblActiveUsers (
    UserID int NOT NULL,
    HostName nvarchar(100) NULL,
    LoginTime datetime NULL
)
GO

-- Users of the security set-up help (SetupAssistant.DeleteSecurityUsersFromUserTable).
CREATE TABLE User_Help (
    UserID int NULL,
    Username nvarchar(255) NULL
)
GO

-- ===================================================================================
-- Security (004 CompanyAccount.LoadSecurityDetailsDataTable, CRA4 security engine;
-- Form1 adapters for Features and SecurityDetails).
-- ===================================================================================
CREATE TABLE gemSecurity (
    WindowID nvarchar(50) NOT NULL PRIMARY KEY,
    WindowText nvarchar(255) NULL,
    ParentWindowID nvarchar(50) NULL,
    SecurityLevel int NOT NULL DEFAULT 0,
    WindowDescription nvarchar(255) NULL
)
GO

CREATE TABLE Features (
    FeatureID bigint NOT NULL PRIMARY KEY,
    Caption nvarchar(50) NULL,
    ImageIndex bigint NULL,
    ProductID bigint NULL,
    [Desc] nvarchar(50) NULL
)
GO

CREATE TABLE SecurityDetails (
    SecID bigint NOT NULL PRIMARY KEY,
    FeatureID bigint NULL,
    ProductID bigint NULL
)
GO

-- ===================================================================================
-- Company details and features: one row (004 LoadFeaturesDetails/SaveFeaturesDetails,
-- GetCompName, GetCompAddLn1..3 read Name and the lines of MailingAddress). One column per
-- FeaturesType property; enums are stored as their numbers.
-- ===================================================================================
CREATE TABLE CompanyFeatures (
    [AcceptSupplementryDetails] bit NOT NULL DEFAULT 0,
    [ActivateInterestCalculation] bit NOT NULL DEFAULT 0,
    [AddNotesForLedgerAccounts] bit NOT NULL DEFAULT 0,
    [Allow0ValuedEntriesInVouchers] bit NOT NULL DEFAULT 0,
    [AllowAdvancedEntriesInAccountsMasters] bit NOT NULL DEFAULT 0,
    [AllowAdvancedEntriesInInventoryMasters] bit NOT NULL DEFAULT 0,
    [AllowAliasesAlongWithNames] bit NOT NULL DEFAULT 0,
    [AllowCashAccountsInJournals] bit NOT NULL DEFAULT 0,
    [AllowComponentListDetailsBillOfMaterials] bit NOT NULL DEFAULT 0,
    [AllowExpencesFixedAssetsInPurchaseVouchers] bit NOT NULL DEFAULT 0,
    [AllowIncomeAccountsInSalesVouchers] bit NOT NULL DEFAULT 0,
    [AllowInvoicing] bit NOT NULL DEFAULT 0,
    [AllowModificationOfAllFieldsDuringEntry] bit NOT NULL DEFAULT 0,
    [AllowMultiCurrency] bit NOT NULL DEFAULT 0,
    [AllowPurchaseOrderProcessing] bit NOT NULL DEFAULT 0,
    [AllowSalesOrderProcessing] bit NOT NULL DEFAULT 0,
    [AllowSeparateBuyerAndConsigneeNames] bit NOT NULL DEFAULT 0,
    [AllowStdRatesforStockItems] bit NOT NULL DEFAULT 0,
    [BooksBeginningFrom] datetime NULL,
    [CalculateTaxOnCurrentSubTotal] bit NOT NULL DEFAULT 0,
    [CompleteAcctgAllocationInOrderDelyNote] bit NOT NULL DEFAULT 0,
    [CurrencySymbol] nvarchar(255) NULL,
    [EnterPurchasesInInvoiceFormat] bit NOT NULL DEFAULT 0,
    [FinancialYearFrom] datetime NULL,
    [forNonTradingAcsAlso] bit NOT NULL DEFAULT 0,
    [HonorExpiryDatesUsageForBathches] bit NOT NULL DEFAULT 0,
    [ID] bit NOT NULL DEFAULT 0,
    [IncomeExpenseStmtInsteadOfPL] bit NOT NULL DEFAULT 0,
    [IntegrateAccountsAndInventory] bit NOT NULL DEFAULT 0,
    [IsAccountsOn] bit NOT NULL DEFAULT 0,
    [IsInventoryOn] bit NOT NULL DEFAULT 0,
    [ISSTNumber] nvarchar(255) NULL,
    [ITNumber] nvarchar(255) NULL,
    [LastVoucherEntryDate] datetime NULL,
    [LSTNumber] nvarchar(255) NULL,
    [MailingAddress] nvarchar(1000) NULL,
    [MailingName] nvarchar(255) NULL,
    [MaintainBatchwiseDetails] bit NOT NULL DEFAULT 0,
    [MaintainBillwiseDetails] bit NOT NULL DEFAULT 0,
    [MaintainBudgetsandControls] bit NOT NULL DEFAULT 0,
    [MaintainCostCentres] bit NOT NULL DEFAULT 0,
    [MaintainMultipleGodowns] bit NOT NULL DEFAULT 0,
    [MaintainStockCategories] bit NOT NULL DEFAULT 0,
    [moreThanOneCostCategory] bit NOT NULL DEFAULT 0,
    [Name] nvarchar(255) NULL,
    [PreAllocateBillsForPaymentReceipt] bit NOT NULL DEFAULT 0,
    [SeparateDiscountColumnOnInvoices] bit NOT NULL DEFAULT 0,
    [SetExpiryDatesForBatches] bit NOT NULL DEFAULT 0,
    [SetModifyOtherCompanyFeatures] bit NOT NULL DEFAULT 0,
    [ShowBalancesAsOnVoucherDate] bit NOT NULL DEFAULT 0,
    [ShowBatchwiseDetails] bit NOT NULL DEFAULT 0,
    [ShowBillwiseDetails] bit NOT NULL DEFAULT 0,
    [ShowCostCentreDetails] bit NOT NULL DEFAULT 0,
    [ShowGodownwiseDetails] bit NOT NULL DEFAULT 0,
    [ShowInventoryDetails] bit NOT NULL DEFAULT 0,
    [ShowLedgerCurrentBalances] bit NOT NULL DEFAULT 0,
    [ShowTableOfBillDetailsForSelection] bit NOT NULL DEFAULT 0,
    [ShowTurnoverAchievedWithCustomer] bit NOT NULL DEFAULT 0,
    [SkipDateFieldInCreateModeFasterEntry] bit NOT NULL DEFAULT 0,
    [SpecifyDefaultLedgerAllocationForInvoicing] bit NOT NULL DEFAULT 0,
    [SpecifyExportShippingDetails] bit NOT NULL DEFAULT 0,
    [SpecifyMarksNosContainerNo] bit NOT NULL DEFAULT 0,
    [SpecifyNoAndKindOfPackages] bit NOT NULL DEFAULT 0,
    [TrackAdditionalCostsOfPurchase] bit NOT NULL DEFAULT 0,
    [UID] nvarchar(255) NULL,
    [UseAddlDescriptionsForItemName] bit NOT NULL DEFAULT 0,
    [UseAddressesForGodowns] bit NOT NULL DEFAULT 0,
    [UseAddressesForLedgerAccounts] bit NOT NULL DEFAULT 0,
    [UseAlternateUintsForStockItems] bit NOT NULL DEFAULT 0,
    [useAvancedParameters] bit NOT NULL DEFAULT 0,
    [UseCommonLedgerAcForItemAllocation] bit NOT NULL DEFAULT 0,
    [UseCrDrInsteadOfToByDuringEntry] bit NOT NULL DEFAULT 0,
    [UseDebitCreditNotes] bit NOT NULL DEFAULT 0,
    [UseDefaultsForBillAllocations] bit NOT NULL DEFAULT 0,
    [UseDescriptionforStockItems] bit NOT NULL DEFAULT 0,
    [UseDifferentActualBilledQty] bit NOT NULL DEFAULT 0,
    [UseExciseFormat] bit NOT NULL DEFAULT 0,
    [UseInvoiceModeForCreditNotes] bit NOT NULL DEFAULT 0,
    [UseInvoiceModeForDebitNotes] bit NOT NULL DEFAULT 0,
    [UsePartNumbersforStockItems] bit NOT NULL DEFAULT 0,
    [UsePaymentReceiptAsContra] bit NOT NULL DEFAULT 0,
    [UsePreDefinedCostCenterAllocationsDuringEntry] bit NOT NULL DEFAULT 0,
    [UseRefNumberInStockJournal] bit NOT NULL DEFAULT 0,
    [UseRejectionNotes] bit NOT NULL DEFAULT 0,
    [UseRemarksForStockItems] bit NOT NULL DEFAULT 0,
    [UseRevJournalsOptionalVouchers] bit NOT NULL DEFAULT 0,
    [UseSecurityControl] bit NOT NULL DEFAULT 0,
    [UseSingleEntryModeForPymtRcptContra] bit NOT NULL DEFAULT 0,
    [UseTrackingNumbers] bit NOT NULL DEFAULT 0,
    [WarnOnNegativeCashBalances] bit NOT NULL DEFAULT 0,
    [WarnOnNegativeStockBalances] bit NOT NULL DEFAULT 0,
    [IsTDSEnabled] bit NOT NULL DEFAULT 0,
    [Email] nvarchar(255) NULL,
    [City] nvarchar(255) NULL,
    [Telephone] nvarchar(255) NULL,
    [Pincode] nvarchar(255) NULL,
    [Fax] nvarchar(255) NULL,
    [ExciseCode] nvarchar(255) NULL,
    [ExciseRange] nvarchar(255) NULL,
    [ExciseRangeAddress] nvarchar(255) NULL,
    [ExciseRangeName] nvarchar(255) NULL,
    [ExciseDivision] nvarchar(255) NULL,
    [ExciseDivisionAddress] nvarchar(255) NULL,
    [ExciseDivisionName] nvarchar(255) NULL,
    [ExciseCommissionerate] nvarchar(255) NULL,
    [UseAccounttingTerminology] int NOT NULL DEFAULT 0,
    [StateCode] int NOT NULL DEFAULT 0,
    [UseIndianVAT] bit NOT NULL DEFAULT 0,
    [AllowSelectionOfVAT_TAXClassDuringEntry] bit NOT NULL DEFAULT 0,
    [WarnOnMismatchInVATRates] bit NOT NULL DEFAULT 0,
    [VATApplicableFrom] datetime NULL,
    [VATTinNumber] nvarchar(255) NULL,
    [CalculateVATonMRP] bit NOT NULL DEFAULT 0,
    [EnableServiceTax] bit NOT NULL DEFAULT 0,
    [ActivateE1orE2Transaction] bit NOT NULL DEFAULT 0,
    [IsTCSApplicable] bit NOT NULL DEFAULT 0,
    [UseCostCentreForJobCosting] bit NOT NULL DEFAULT 0,
    [ShowForexGainLossAsOnVoucherDate] bit NOT NULL DEFAULT 0,
    [FinancialYearTo] datetime NULL,
    [TrackSerialNumbers] bit NOT NULL DEFAULT 0,
    [Country] int NOT NULL DEFAULT 0,
    [ShowClosingQtyWithStockItem] bit NOT NULL DEFAULT 0,
    [UseMultiplePriceLevels] bit NOT NULL DEFAULT 0,
    [MaintainCommission] bit NOT NULL DEFAULT 0,
    [EnableExcise] bit NOT NULL DEFAULT 0,
    [EnableFBT] bit NOT NULL DEFAULT 0,
    [AllowSelectionOfFBTCategoryDuringEntry] bit NOT NULL DEFAULT 0,
    [EnableProjectAccounting] bit NOT NULL DEFAULT 0,
    [RestrictNegativeStockEntry] bit NOT NULL DEFAULT 0,
    [BusinessType] int NOT NULL DEFAULT 0,
    [EnableExciseManufacturing] bit NOT NULL DEFAULT 0,
    [ExciseCommissionerateCode] nvarchar(255) NULL,
    [ExciseCRegNo] nvarchar(255) NULL,
    [ExciseBankName] nvarchar(255) NULL,
    [ExciseBranch] nvarchar(255) NULL,
    [ExciseBranchCode] nvarchar(255) NULL,
    [ExciseState] nvarchar(255) NULL,
    [ExciseAuthorisedSign] nvarchar(255) NULL,
    [ExciseSignInitials] nvarchar(255) NULL,
    [ExciseApplicableLimit] decimal(18,4) NOT NULL DEFAULT 0,
    [ExcisePLANo] nvarchar(255) NULL,
    [ExciseCommissionerateAddress] nvarchar(255) NULL,
    [EnableManufacturing] bit NOT NULL DEFAULT 0,
    [EnablePOS] bit NOT NULL DEFAULT 0,
    [EnablePayRoll] bit NOT NULL DEFAULT 0,
    [AllowModificationOfRateInProcessJournal] bit NOT NULL DEFAULT 0,
    [UsePostDatedVouchers] bit NOT NULL DEFAULT 0,
    [UseFiscalYear] bit NOT NULL DEFAULT 0,
    [EnableLCManagement] bit NOT NULL DEFAULT 0,
    [State] nvarchar(255) NULL
)
GO

INSERT INTO CompanyFeatures (Name) VALUES ('')
GO

-- Settings kept as XML in one row (004 SaveConfiguration/LoadConfiguration: ExciseType,
-- TDSType through LiveObject.Save/Load("CompanyConfiguration", field)).
CREATE TABLE CompanyConfiguration (
    ExciseDetails ntext NULL,
    TDSDetails ntext NULL
)
GO

-- Company string settings (004 StringSettings).
CREATE TABLE CompanyStringSettings (
    SettingName nvarchar(100) NOT NULL PRIMARY KEY,
    SettingValue nvarchar(1000) NULL
)
GO

-- Set-up values by name (013 ItemAttribute: value of changewhat 'Trackbatches').
CREATE TABLE setupvalues (
    changewhat nvarchar(100) NOT NULL PRIMARY KEY,
    value nvarchar(255) NULL
)
GO

-- Fiscal (accounting) periods (004 FiscalPeriod lookup; 010 frmPage3's period grid).
CREATE TABLE tblAccountingPeriods (
    AccountingPeriodID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    FiscalPeriodID int NOT NULL,
    FiscalPeriod nvarchar(100) NULL,
    StartDate datetime NULL,
    EndDate datetime NULL
)
GO

-- Tables whose structure changed, for the database upgrade (004 VersionDetails).
CREATE TABLE tblVersionDetail (
    TableName nvarchar(128) NOT NULL,
    Version nvarchar(50) NULL
)
GO

-- ===================================================================================
-- Statutory details (004 TCSDetails, TDSDetails, ServiceTaxDetails): one row each, loaded
-- with SELECT and saved through the usp_Modify* procedures.
-- ===================================================================================
CREATE TABLE AdditionalInfoTCS (
    TAN nvarchar(50) NULL,
    IncomeTaxCircle nvarchar(100) NULL,
    CollectorType nvarchar(50) NULL,
    NameofPerson nvarchar(100) NULL,
    Designation nvarchar(100) NULL
)
GO

CREATE TABLE AdditionalInfoTDS (
    TAN nvarchar(50) NULL,
    IncomeTaxCircle nvarchar(100) NULL,
    CollectorType nvarchar(50) NULL,
    NameofPerson nvarchar(100) NULL,
    Designation nvarchar(100) NULL
)
GO

CREATE TABLE AdditionalInfo (
    RegistrationNo nvarchar(50) NULL,
    RegistrationDate datetime NULL,
    AssessableCode nvarchar(50) NULL,
    TypeofOrganisation nvarchar(100) NULL,
    ServiceCategoryName nvarchar(100) NULL,
    CreditAdjustment decimal(18,2) NULL,
    DivisionCode nvarchar(50) NULL,
    DivisionName nvarchar(100) NULL,
    RangeCode nvarchar(50) NULL,
    RangeName nvarchar(100) NULL,
    CommissionarateCode nvarchar(50) NULL,
    CommissionarateName nvarchar(100) NULL,
    BankCode nvarchar(50) NULL,
    BankName nvarchar(100) NULL,
    BankAddress nvarchar(255) NULL
)
GO

CREATE PROCEDURE usp_ModifyAdditionalInfoTCS
    @tan nvarchar(50), @IncomeTaxCircle nvarchar(100), @CollectorType nvarchar(50),
    @NameofPerson nvarchar(100), @Designation nvarchar(100)
AS
BEGIN
    DELETE FROM AdditionalInfoTCS
    INSERT INTO AdditionalInfoTCS (TAN, IncomeTaxCircle, CollectorType, NameofPerson, Designation)
    VALUES (@tan, @IncomeTaxCircle, @CollectorType, @NameofPerson, @Designation)
END
GO

CREATE PROCEDURE usp_ModifyAdditionalInfoTDS
    @tan nvarchar(50), @IncomeTaxCircle nvarchar(100), @CollectorType nvarchar(50),
    @NameofPerson nvarchar(100), @Designation nvarchar(100)
AS
BEGIN
    DELETE FROM AdditionalInfoTDS
    INSERT INTO AdditionalInfoTDS (TAN, IncomeTaxCircle, CollectorType, NameofPerson, Designation)
    VALUES (@tan, @IncomeTaxCircle, @CollectorType, @NameofPerson, @Designation)
END
GO

-- 004 FBTDetails: the FBT assessee details, one row.
CREATE TABLE AdditionalInfoFBT (
    AssesseeType nvarchar(100) NULL,
    AssesseeTypeID int NULL,
    AssesseeCategory nvarchar(100) NULL,
    AssesseeCategoryID int NULL,
    IsSurchargeApplicable bit NULL,
    PAN nvarchar(50) NULL
)
GO

CREATE PROCEDURE usp_ModifyAdditionalInfoFBT
    @AssesseeType nvarchar(100), @AssesseeTypeID int, @AssesseeCategory nvarchar(100),
    @AssesseeCategoryID int, @IsSurchargeApplicable bit, @PAN nvarchar(50)
AS
BEGIN
    DELETE FROM AdditionalInfoFBT
    INSERT INTO AdditionalInfoFBT (AssesseeType, AssesseeTypeID, AssesseeCategory, AssesseeCategoryID, IsSurchargeApplicable, PAN)
    VALUES (@AssesseeType, @AssesseeTypeID, @AssesseeCategory, @AssesseeCategoryID, @IsSurchargeApplicable, @PAN)
END
GO

-- ServiceTaxDetails.Load runs this with its current values and reads the row it returns.
CREATE PROCEDURE usp_AdditionalInfo
    @RegistrationNo nvarchar(50), @RegistrationDate datetime, @AssessableCode nvarchar(50),
    @TypeofOrganisation nvarchar(100), @ServiceCategoryName nvarchar(100), @CreditAdjustment decimal(18,2),
    @DivisionCode nvarchar(50), @DivisionName nvarchar(100), @RangeCode nvarchar(50), @RangeName nvarchar(100),
    @CommissionarateCode nvarchar(50), @CommissionarateName nvarchar(100),
    @BankCode nvarchar(50), @BankName nvarchar(100), @BankAddress nvarchar(255)
AS
BEGIN
    SELECT * FROM AdditionalInfo
END
GO

CREATE PROCEDURE usp_ModifyAdditionalInfo
    @RegistrationNo nvarchar(50), @RegistrationDate datetime, @AssessableCode nvarchar(50),
    @TypeofOrganisation nvarchar(100), @ServiceCategoryName nvarchar(100), @CreditAdjustment decimal(18,2),
    @DivisionCode nvarchar(50), @DivisionName nvarchar(100), @RangeCode nvarchar(50), @RangeName nvarchar(100),
    @CommissionarateCode nvarchar(50), @CommissionarateName nvarchar(100),
    @BankCode nvarchar(50), @BankName nvarchar(100), @BankAddress nvarchar(255)
AS
BEGIN
    DELETE FROM AdditionalInfo
    INSERT INTO AdditionalInfo (RegistrationNo, RegistrationDate, AssessableCode, TypeofOrganisation,
        ServiceCategoryName, CreditAdjustment, DivisionCode, DivisionName, RangeCode, RangeName,
        CommissionarateCode, CommissionarateName, BankCode, BankName, BankAddress)
    VALUES (@RegistrationNo, @RegistrationDate, @AssessableCode, @TypeofOrganisation,
        @ServiceCategoryName, @CreditAdjustment, @DivisionCode, @DivisionName, @RangeCode, @RangeName,
        @CommissionarateCode, @CommissionarateName, @BankCode, @BankName, @BankAddress)
END
GO

-- Where each company file is backed up (010 DlgBackup.AutoBackup: spCIBackupLocation with
-- @CompanyFilePath gives one row whose BackupLocation is "" when none is set).
CREATE TABLE tblBackupLocation (
    CompanyFilePath nvarchar(260) NOT NULL PRIMARY KEY,
    BackupLocation nvarchar(260) NULL
)
GO

CREATE PROCEDURE spCIBackupLocation
    @CompanyFilePath nvarchar(260)
AS
BEGIN
    SELECT ISNULL((SELECT BackupLocation FROM tblBackupLocation WHERE CompanyFilePath = @CompanyFilePath), '') AS BackupLocation
END
GO

-- ===================================================================================
-- Currencies and stored values (010 SetupAssistant.UpdateCurrencyTable; 013 CurrencyParser,
-- frmLCIndentInformation, EditCurrency).
-- ===================================================================================
CREATE TABLE ValueData (
    ApplicationId int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Category nvarchar(100) NULL,
    Data nvarchar(255) NULL
)
GO

CREATE TABLE Master_Currency (
    CC_ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Currency_Name nvarchar(100) NULL
)
GO

CREATE TABLE tblCurrency (
    Currency_ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Currency_Name nvarchar(100) NULL,
    Currency_NameVariation nvarchar(100) NULL,
    SortOrder int NOT NULL DEFAULT 0,
    iCurrencyId int NULL,
    sCurrencyCode nvarchar(20) NULL,
    sCurrencyName nvarchar(100) NULL
)
GO

CREATE TABLE tblCurrencyExchangeRate (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Exchange_Date datetime NULL,
    OFC_ID int NULL,
    Type_Of_Rate int NULL,
    Currency_ID int NULL,
    Rate decimal(18,6) NULL
)
GO

-- Dates on which exchange rates change (013 frmRateOfExchange).
CREATE TABLE tblEffectiveDateofChanges (
    pkEffectiveDateID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    DateofChange datetime NULL
)
GO

-- ===================================================================================
-- Masters (013). Every master table has ID, Name and RemoteID (013 GeneralValidation:
-- SELECT ID, name ... WHERE RemoteID; SELECT RemoteID ... WHERE name field); the other
-- columns are those the screens' SQL names.
-- ===================================================================================
CREATE TABLE tblAccount (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, RemoteID nvarchar(50) NULL)
GO
CREATE TABLE tblAccountGroup (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, RemoteID nvarchar(50) NULL)
GO
CREATE TABLE tblBrand (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, RemoteID nvarchar(50) NULL)
GO
CREATE TABLE tblManufacturer (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, RemoteID nvarchar(50) NULL)
GO
CREATE TABLE tblGodown (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, RemoteID nvarchar(50) NULL)
GO
CREATE TABLE tblCostCentre (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, RemoteID nvarchar(50) NULL)
GO
CREATE TABLE tblCostCategory (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, RemoteID nvarchar(50) NULL)
GO
CREATE TABLE tblItemKey (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, RemoteID nvarchar(50) NULL)
GO

-- Stock items (013 GeneralValidation: units in use).
CREATE TABLE tblStockItem (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name nvarchar(255) NULL,
    RemoteID nvarchar(50) NULL,
    UnitID int NULL,
    AlternateID int NULL
)
GO

-- Ledger names for lists (013 Master.GetStockItemDataTable / ledger list).
CREATE TABLE S_MST_LEDGER (
    MNUMBER int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Lm_Name nvarchar(255) NULL
)
GO

-- Ledgers as the stock category view reads them (013 StockCategory).
CREATE TABLE LEDGER (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name nvarchar(255) NULL,
    RemoteID nvarchar(50) NULL
)
GO

-- Service tax categories (013 frmTestLedger's service tax list, ServiceTaxBD).
CREATE TABLE ServiceTaxCategory (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name nvarchar(255) NULL
)
GO

-- Ledgers' addresses and aliases, removed with their ledger (013 frmTestLedger.DeleteEntry).
CREATE TABLE LedgerAddressDetail (
    LedgerAddressDetailID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    LedgerID int NULL
)
GO

CREATE TABLE AliasLedger (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    LedgerID int NULL,
    Name nvarchar(255) NULL
)
GO

-- Account heads offered as default ledgers (013 frmDefaultLedgers): the company's ledgers.
CREATE VIEW AcHead AS SELECT ID, Name AS NAME FROM LEDGER
GO

-- User-defined fields of the masters (013 Master / UDF).
CREATE TABLE S_MST_UDF (
    MT_PRIMARYID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    MT_TABLE nvarchar(100) NULL,
    MT_FIELD nvarchar(100) NULL,
    MT_CAPTION nvarchar(100) NULL,
    MT_FIELDSIZE int NULL,
    MT_FIELDDATATYPE nvarchar(50) NULL,
    MT_DESCRIPTION nvarchar(255) NULL,
    MT_DEFAULTVALUE nvarchar(255) NULL,
    MT_VALUELIST nvarchar(1000) NULL,
    MT_VALIDATESTRING nvarchar(255) NULL
)
GO

-- Attached files (013 OLEObjectHelper).
CREATE TABLE FileMaster (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    RemoteID nvarchar(50) NULL,
    objReference image NULL
)
GO

-- Price lists and their items (013 PriceListView, PriceListItemView, PriceLevelView).
CREATE TABLE Price_List (
    Price_List_ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name nvarchar(255) NULL,
    Remote_ID nvarchar(50) NULL,
    Login_ID int NULL,
    Date_Modified datetime NULL,
    AlterID int NULL
)
GO

CREATE TABLE Price_List_Item (
    Price_List_Item_ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Price_List_ID int NULL,
    Description nvarchar(255) NULL,
    Login_ID int NULL,
    Item_ID int NULL,
    Unit_Price decimal(18,4) NULL,
    Remote_ID nvarchar(50) NULL,
    Date_Modified datetime NULL,
    AlterID int NULL
)
GO

CREATE TABLE PriceList (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name nvarchar(255) NULL
)
GO

-- Master views' tables by table and key (013 BaseView.New(table, key)).
CREATE TABLE CreditLimit (CreditLimitID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL)
GO
CREATE TABLE CostCentre (CostCentreID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL)
GO
CREATE TABLE CostCategory (CostCategoryID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL)
GO
CREATE TABLE VoucherType (VoucherType_Id int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL)
GO
INSERT INTO VoucherType (Name) VALUES ('Payment'), ('Receipt'), ('Contra'), ('Journal'), ('Sales'), ('Purchase'), ('Credit Note'), ('Debit Note'), ('Memo')
GO
CREATE TABLE salespe (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, salesperson_name nvarchar(255) NULL)
GO

-- Stock item details kept per stock item (013 AdditionalCostOfManufacture,
-- StockItemAttributeDetail, StockItemAttributeExciseDetail, StockItemExciseManufacturingDetail,
-- StockItemSubstitute).
CREATE TABLE StockItemAdditionalCostOfManufacture (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, StockItemID int NULL)
GO
CREATE TABLE StockItemAttributeDetail (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, StockItemAttributeID int NULL)
GO
CREATE TABLE StockItemAttributeExciseDetail (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, StockItemAttributeID int NULL)
GO
CREATE TABLE tblMFTrItemExcise (
    MFtxItemID int NULL,
    ItTxID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ItTxTyOfDuID int NULL,
    ItTxRatOfDu decimal(18,4) NULL,
    ItTxMtCaID int NULL
)
GO
CREATE TABLE tblMFTrItemSubstituteItem (
    ItID int NOT NULL,
    ItSbItID int NOT NULL
)
GO

-- Machines (013 frmWorkCenter).
CREATE TABLE Machine (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, mdl_code nvarchar(50) NULL)
GO

-- Machine categories (013 frmMachineDefinition's under-view list).
CREATE TABLE MACHINE_CATEGORY (MACHINE_CATEGORY_ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, MACHINE_CATEGORY nvarchar(255) NULL, CATEGORY_TYPE int NULL)
GO

-- Work centres and the machines in them (013 frmWorkCenter, frmSequence).
CREATE TABLE WorkCenter (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name nvarchar(255) NULL,
    Description nvarchar(255) NULL,
    Outsourced bit NULL,
    EffectiveCapacity decimal(18,4) NULL,
    Overloaded decimal(18,4) NULL,
    Overtime decimal(18,4) NULL,
    NumberOfShifts int NULL,
    HoursPerShift decimal(18,4) NULL,
    ShiftStartTime nvarchar(20) NULL
)
GO
CREATE TABLE WorkCenterMachine (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    WorkCenterID int NOT NULL,
    MachineID int NOT NULL,
    Hours decimal(18,4) NULL,
    Utilization decimal(18,4) NULL,
    Efficiency decimal(18,4) NULL
)
GO

-- Sequences: the stages of a process (013 frmSequence).
CREATE TABLE [Sequence] (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name int NULL,
    SequenceNumber nvarchar(50) NULL,
    Description nvarchar(255) NULL,
    WorkCenterID int NULL,
    MachineID int NULL,
    NoOfMachines decimal(18,4) NULL,
    MachineTime decimal(18,4) NULL,
    QueueTime decimal(18,4) NULL,
    MoveTime decimal(18,4) NULL,
    CycleTime decimal(18,4) NULL,
    PercentNextStart decimal(18,4) NULL,
    QuantityNextStart decimal(18,4) NULL,
    ConcurrentSequenceID int NULL,
    NextRunSequenceID int NULL
)
GO

-- The MRP (maximum retail price) of stock items, one per item (013 frmMRPList).
CREATE TABLE MRP (
    MRPId int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ItemId int NOT NULL UNIQUE,
    MRP decimal(18,4) NOT NULL DEFAULT 0
)
GO

-- Projects and the statuses a project can have (013 frmProjects, frmProjectStatus).
CREATE TABLE Project (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name nvarchar(255) NULL,
    Description nvarchar(255) NULL,
    UnderID int NOT NULL DEFAULT 0,
    StatusID int NOT NULL DEFAULT 0,
    StartDate datetime NULL,
    ProjectedDate datetime NULL,
    EndDate datetime NULL,
    EstimatedStartDate datetime NULL,
    EstimatedCompletionDate datetime NULL,
    EstimatedEndDate datetime NULL
)
GO
CREATE TABLE ProjectStatus (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Status nvarchar(100) NULL,
    Description nvarchar(255) NULL
)
GO

-- Scenarios and the primary voucher types they include or exclude (013 frmScenario).
CREATE TABLE tblScenario (
    PkScenarioID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name nvarchar(255) NULL,
    IncludeAll bit NOT NULL DEFAULT 0,
    ExcludeAll bit NOT NULL DEFAULT 0,
    Tracking bit NOT NULL DEFAULT 0
)
GO
CREATE TABLE tblPrimaryVoucherType (
    PkPrimaryID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Primary_VoucherType nvarchar(100) NULL,
    fkStatutoryID int NULL
)
GO
CREATE TABLE tblScenario_Include (
    pkPrimaryID int NULL,
    fkPrimaryID int NULL,
    fkScenarioID int NULL
)
GO
CREATE TABLE tblScenario_Exclude (
    pkPrimaryID int NULL,
    fkPrimaryID int NULL,
    fkScenarioID int NULL
)
GO

-- Letters of credit: indent and its items, with units (013 frmLCIndentInformation).
CREATE TABLE tblUnitOfMeasurements (
    iUnitOfMeasureID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    sSymbol nvarchar(20) NULL
)
GO
CREATE TABLE tblLCMaster (
    iLCMasterId int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    iUnitOfMeasureID int NULL
)
GO
CREATE TABLE tblLCMasterDetail (
    iLCMasterDetailId int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    iLCMasterId int NULL,
    iItemId int NULL,
    iUnitOfMeasureID int NULL,
    sItemDesc nvarchar(255) NULL,
    dQty decimal(18,4) NULL,
    dRate decimal(18,4) NULL,
    dValue decimal(18,4) NULL
)
GO

-- ===================================================================================
-- Calendar appointments (010 frmCalendar, SchedulingDataSet) and stock valuation flags
-- (004 DBQuery).
-- ===================================================================================
CREATE TABLE Scheduling (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    CarId int NULL,
    UserId int NULL,
    Status int NULL,
    Subject nvarchar(255) NULL,
    Description ntext NULL,
    Label int NULL,
    StartTime datetime NULL,
    EndTime datetime NULL,
    Location nvarchar(255) NULL,
    AllDay bit NULL,
    EventType int NULL,
    RecurrenceInfo ntext NULL,
    ReminderInfo ntext NULL
)
GO

CREATE TABLE StockValuationInvalidation (
    ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    RowGUID nvarchar(50) NULL,
    StockItemID int NULL,
    GodownID int NULL,
    BatchName nvarchar(100) NULL,
    InvalidationFlag int NOT NULL DEFAULT 0
)
GO

-- ===================================================================================
-- Vouchers (007 Voucher.Save/GetVoucher/Delete, DRADERELQueries; 007 SerialNoValidations
-- and DRADERELQueries.VoucherTypeAbbr join VoucherTypes). One row per voucher; EntityType is
-- the voucher's class (Journal, Payment, ...), the other columns its header values.
-- ===================================================================================
CREATE TABLE Vouchers (
    VouchersID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    EntityType nvarchar(50) NULL,
    VoucherTypesID int NULL,
    VoucherClassID int NULL,
    VoucherNumber nvarchar(50) NULL,
    VoucherDate datetime NULL,
    Reference nvarchar(255) NULL,
    Narration nvarchar(4000) NULL,
    PartyLedgerID int NULL,
    PartyName nvarchar(255) NULL,
    Amount decimal(18,4) NULL,
    ForexAmount decimal(18,4) NULL,
    IsCancelled bit NOT NULL DEFAULT 0,
    IsOptional bit NOT NULL DEFAULT 0,
    IsPostDated bit NOT NULL DEFAULT 0,
    EnteredBy nvarchar(100) NULL,
    ChequeNumber nvarchar(50) NULL,
    Guid nvarchar(50) NULL
)
GO

-- Voucher types and their abbreviations (007 DRADERELQueries.VoucherTypeAbbr, SerialNoValidations).
CREATE TABLE VoucherTypes (
    VoucherTypesID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VoucherTypesAbbr nvarchar(20) NULL,
    Name nvarchar(100) NULL
)
GO

-- A voucher's accounting lines (007 AccountingAllocations via DRADERELQueries.ACCTALLOC,
-- Voucher.GetVoucher/Delete; SerialNoValidations reads StockItemsID and NewStockDetailID).
-- DeemedPositive is 1 for a debit line.
CREATE TABLE AccountingAllocations (
    AccountingAllocationsID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    VouchersID int NOT NULL,
    ID int NULL,
    LedgerID int NULL,
    Amount decimal(18,4) NULL,
    IsNormalCalculationSet bit NOT NULL DEFAULT 0,
    DeemedPositive bit NOT NULL DEFAULT 0,
    StockItemsID int NULL,
    NewStockDetailID int NULL
)
GO

-- The other line tables the 007 collections save into (DRADERELQueries: BILLALLOC,
-- BILLTAXALLOC, VOUCHERADDRESS, BUYERADDRESS, VOUCHERCATEGORY, CCALLOC, EXCISEALLOC,
-- INTERESTCOLLECTION, INVENTORYALLOC, INVOICEDELNOTES, INVOICEORDERLISTS,
-- INVOICEQUOTATIONLISTS, ORDERTERMS, SERIALNUMBER, USERDESCRIPTION). Enums are stored as numbers.
CREATE TABLE BillAllocations (BillAllocationsID int IDENTITY(1,1) NOT NULL PRIMARY KEY, VouchersID int NULL, Name nvarchar(255) NULL, BillType int NULL, BillCreditPeriod nvarchar(50) NULL, Amount decimal(18,4) NULL, BillDate datetime NULL, ForexAmount decimal(18,4) NULL)
GO
CREATE TABLE TaxBillAllocations (TaxBillAllocationsID int IDENTITY(1,1) NOT NULL PRIMARY KEY, VouchersID int NULL, Name nvarchar(255) NULL, BillType int NULL, CreditPeriod datetime NULL, Amount decimal(18,4) NULL)
GO
CREATE TABLE VoucherAddress (VoucherAddressID int IDENTITY(1,1) NOT NULL PRIMARY KEY, VouchersID int NULL, Address nvarchar(255) NULL, [Index] int NULL)
GO
CREATE TABLE VoucherBuyerAddress (VoucherBuyerAddressID int IDENTITY(1,1) NOT NULL PRIMARY KEY, VouchersID int NULL, Address nvarchar(255) NULL, [Index] int NULL)
GO
CREATE TABLE CategoryAllocations (CategoryAllocationsID int IDENTITY(1,1) NOT NULL PRIMARY KEY, VouchersID int NULL, Category nvarchar(255) NULL, Description nvarchar(255) NULL, TrackNegative bit NULL, CurrencyID int NULL, ConversionRate decimal(18,6) NULL, IsNormalCalculationsSet bit NULL)
GO
CREATE TABLE CostCentreAllocation (CostCentreAllocationID int IDENTITY(1,1) NOT NULL PRIMARY KEY, CategoryID int NULL, VouchersID int NULL, ID int NULL, Amount decimal(18,4) NULL, CurrencyID int NULL, ConversionRate decimal(18,6) NULL, DeemedPositive bit NULL, IsNormalCalculationsSet bit NULL)
GO
CREATE TABLE ExciseAllocations (ExciseAllocationsID int IDENTITY(1,1) NOT NULL PRIMARY KEY, InventoryID int NULL, FromDate datetime NULL, ToDate datetime NULL, Description nvarchar(255) NULL, Code nvarchar(50) NULL)
GO
CREATE TABLE InterestCollections (InterestCollectionsID int IDENTITY(1,1) NOT NULL PRIMARY KEY, LedgerID int NULL, VouchersID int NULL, ID int NULL, BillType int NULL, Name nvarchar(255) NULL, Amount decimal(18,4) NULL)
GO
CREATE TABLE InventoryAllocation (InventoryAllocationID int IDENTITY(1,1) NOT NULL PRIMARY KEY, LedgerID int NULL, VouchersID int NULL, ID int NULL, ReferenceID int NULL, Amount decimal(18,4) NULL, BatchAllocationsCount int NULL, AccountingAllocationsCount int NULL, VatClassification int NULL, ReferenceAllocation int NULL, AdditionalCost decimal(18,4) NULL, MRPRate decimal(18,4) NOT NULL DEFAULT 0)
GO
CREATE TABLE InvoiceDelNotes (InvoiceDelNotesID int IDENTITY(1,1) NOT NULL PRIMARY KEY, VouchersID int NULL, ShipDeliveryNote nvarchar(255) NULL, [Index] int NULL)
GO
CREATE TABLE InvoiceOrderList (InvoiceOrderListID int IDENTITY(1,1) NOT NULL PRIMARY KEY, VouchersID int NULL, ID int NULL, PurchaseOrderNo nvarchar(255) NULL, [Index] int NULL)
GO
CREATE TABLE InvoiceQuotationList (InvoiceQuotationListID int IDENTITY(1,1) NOT NULL PRIMARY KEY, VouchersID int NULL, ID int NULL, QuotationNo nvarchar(255) NULL, [Index] int NULL)
GO
CREATE TABLE VouchersOrdTerms (VouchersOrdTermsID int IDENTITY(1,1) NOT NULL PRIMARY KEY, VouchersID int NULL, OrderTerms nvarchar(1000) NULL, [Index] int NULL)
GO
CREATE TABLE BatchSerialNumbers (BatchSerialNumbersID int IDENTITY(1,1) NOT NULL PRIMARY KEY, ID int NULL, Name nvarchar(255) NULL, [Index] int NULL, BatchAllocationsID int NULL, InventoryAllocationsID int NULL, ParentID int NULL)
GO
CREATE TABLE UserDescriptions (UserDescriptionsID int IDENTITY(1,1) NOT NULL PRIMARY KEY, UserDescription nvarchar(1000) NULL)
GO

-- Item transaction lines, their allocations and financial transactions read by the maintenance
-- look-ups (007 DeleteIncompleteEntries: lines of a voucher, Header5Value, without live
-- allocations; SearchDuplicatePaymentEntries: duplicate 'IBPay' payments).
CREATE TABLE tac_itemTrnLine (
    tac_itemTrnLine_PrimaryKey int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    tac_itemTrnLine_Header5Value int NULL,
    tac_itemTrnLine_IsDelete bit NOT NULL DEFAULT 0,
    Posted bit NOT NULL DEFAULT 0,
    tacifc_XXitemTrnLineAllocations_AllocatedQuantity decimal(18,4) NOT NULL DEFAULT 0,
    tacifc_XXitemTrnLineAllocations_AllocatedMSRP decimal(18,4) NOT NULL DEFAULT 0,
    tacifc_XXitemTrnLineAllocations_AllocatedPrice decimal(18,4) NOT NULL DEFAULT 0,
    tacifc_XXitemTrnLineAllocations_UMQTY decimal(18,4) NOT NULL DEFAULT 0,
    tacifc_XXitemTrnLineAllocations_IsDelete bit NOT NULL DEFAULT 0
)
GO
CREATE TABLE tacifc_XXItemTrnLineAllocations (
    tacifc_XXitemTrnLineAllocations_PrimaryKey int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    tacifc_XXitemTrnLineAllocations_Header7Value int NULL,
    tacifc_XXitemTrnLineAllocations_IsDelete bit NOT NULL DEFAULT 0
)
GO
CREATE TABLE tac_financialTrn (
    tac_financialTrn_PrimaryKey int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    tac_financialTrn_TranNo nvarchar(50) NULL,
    tac_financialTrn_createUserId int NULL,
    TAC_FINANCIALTRN_AMOUNTLOCAL decimal(18,4) NULL,
    TAC_FINANCIALTRN_TRANDATE datetime NULL,
    tac_financialTrn_ownerType int NULL,
    tac_financialTrn_isDelete bit NOT NULL DEFAULT 0,
    TAC_FINANCIALTRN_OWNERCLASSID nvarchar(20) NULL
)
GO

-- ===================================================================================
-- Masters the import bridge writes (009 ImportBridge: Tally GROUP, LEDGER, STOCKGROUP).
-- ===================================================================================
-- Account groups: ParentID is the parent group (0 under a primary group), PrimaryGroup 1 for
-- a Tally primary group (004 UpdateChild UPDATE Group, 013 AccountGroup ParentID, 009 ImportBridge).
CREATE TABLE [Group] (
    GroupID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name nvarchar(255) NULL,
    ParentID int NULL,
    Heading bit NOT NULL DEFAULT 0,
    PrimaryGroup bit NOT NULL DEFAULT 0,
    Expanded bit NOT NULL DEFAULT 0
)
GO
-- The account group a ledger is under (013 frmTestLedger ParentID, 009 ImportBridge).
ALTER TABLE LEDGER ADD ParentID int NULL
GO
-- Stock groups: ParentID is the parent stock group, 0 at the top (004 UpdateChild
-- UpdateTable("StockGroup", "ParentID"), 009 ImportBridge).
CREATE TABLE StockGroup (
    StockGroupID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name nvarchar(255) NULL,
    ParentID int NULL
)
GO

-- The entry (its ledger) a line's allocations belong to, the cost category and cost centre
-- names, the item line's stock item, quantity and rate, and the batch lines of item lines with
-- their serial numbers (007 DRADERELQueries BILLALLOC, BILLTAXALLOC, VOUCHERCATEGORY, CCALLOC,
-- INVENTORYALLOC, BATCHALLOC, SERIALNUMBER; Voucher.GetVoucher; SerialNoValidations).
ALTER TABLE BillAllocations ADD LedgerID int NULL
GO
ALTER TABLE TaxBillAllocations ADD LedgerID int NULL
GO
ALTER TABLE CategoryAllocations ADD LedgerID int NULL
GO
ALTER TABLE CategoryAllocations ADD CategoryID int NULL
GO
ALTER TABLE CostCentreAllocation ADD LedgerID int NULL
GO
ALTER TABLE CostCentreAllocation ADD Name nvarchar(255) NULL
GO
ALTER TABLE InventoryAllocation ADD StockItemsID int NULL
GO
ALTER TABLE InventoryAllocation ADD Quantity decimal(18,4) NULL
GO
ALTER TABLE InventoryAllocation ADD Rate decimal(18,4) NULL
GO
CREATE TABLE BatchAllocations (BatchAllocationsID int IDENTITY(1,1) NOT NULL PRIMARY KEY, VouchersID int NULL, LedgerID int NULL, InventoryID int NULL, AccountingAllocationsID int NULL, BatchName nvarchar(255) NULL, GodownName nvarchar(255) NULL, Quantity decimal(18,4) NULL, Rate decimal(18,4) NULL, Amount decimal(18,4) NULL)
GO

-- ===================================================================================
-- 013 masters: excise types of duty, types of item, cost-centre classes (name in
-- column 0), group aliases, stock items' default ledgers, bill-wise interest rules, currency
-- formats and rate lists, and the remote masters list data sync renames.
-- ===================================================================================
CREATE TABLE tblExciseTypeOfDuty (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, Description nvarchar(255) NULL, ShowInReport bit NOT NULL DEFAULT 0, ShowInInvoice bit NOT NULL DEFAULT 0, AliasName nvarchar(255) NULL, RemoteID nvarchar(50) NULL)
GO
CREATE TABLE tblTypeOfItem (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, RemoteID nvarchar(50) NULL)
GO
CREATE TABLE CostCentreClass (Name nvarchar(255) NULL, CostCentreClassID int IDENTITY(1,1) NOT NULL PRIMARY KEY)
GO
CREATE TABLE AliasAccountGroup (AliasAccountGroup_Id int IDENTITY(1,1) NOT NULL PRIMARY KEY, AccountGroupName int NULL, Name nvarchar(255) NULL)
GO
CREATE TABLE StockItemDefaultLedgerList (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, StockItemID int NULL, ListType int NULL, LEDGER_FROM_ITEM bit NOT NULL DEFAULT 0, TAX_CLASSIFICATION int NOT NULL DEFAULT 0)
GO
CREATE TABLE LedgerInterestDetail (LedgerInterestDetailID int IDENTITY(1,1) NOT NULL PRIMARY KEY, BillID int NULL, RoundLimit float NULL, InterestRate float NULL, ApplicableOn int NULL, InterestApplicableFrom int NULL, InterestFromDate datetime NULL, InterestToDate datetime NULL, Style int NULL, BalanceType int NULL, RoundType int NULL, FromType int NULL, Include bit NOT NULL DEFAULT 0)
GO
CREATE TABLE StandardExchangeRate (StandardExchangeRateID int IDENTITY(1,1) NOT NULL PRIMARY KEY, CurrencyID int NULL, ExchangeDate datetime NULL, MultiplyRate decimal(18,6) NULL, CurrencyString nvarchar(255) NULL)
GO
CREATE TABLE SellingExchangeRate (SellingExchangeRateID int IDENTITY(1,1) NOT NULL PRIMARY KEY, CurrencyID int NULL, ExchangeDate datetime NULL, MultiplyRate decimal(18,6) NULL, CurrencyString nvarchar(255) NULL)
GO
CREATE TABLE BuyingExchangeRate (BuyingExchangeRateID int IDENTITY(1,1) NOT NULL PRIMARY KEY, CurrencyID int NULL, ExchangeDate datetime NULL, MultiplyRate decimal(18,6) NULL, CurrencyString nvarchar(255) NULL)
GO
ALTER TABLE tblCurrency ADD DecimalPlaces int NOT NULL DEFAULT 2
GO
ALTER TABLE tblCurrency ADD DecimalPlacesForPrintingInWords int NOT NULL DEFAULT 2
GO
ALTER TABLE tblCurrency ADD InMillions bit NOT NULL DEFAULT 0
GO
ALTER TABLE tblCurrency ADD IsSuffix bit NOT NULL DEFAULT 0
GO
ALTER TABLE tblCurrency ADD HasSpace bit NOT NULL DEFAULT 0
GO
ALTER TABLE tblCurrency ADD DecimalSymbol nvarchar(5) NULL
GO
ALTER TABLE tblCurrency ADD RemoteID nvarchar(50) NULL
GO
CREATE TABLE RemoteMasters (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Type nvarchar(50) NULL, Name nvarchar(255) NULL, RemoteID nvarchar(50) NULL, AlterID int NOT NULL DEFAULT 0)
GO

-- A fixed-asset ledger's yearly depreciation rate, a percentage (001 depreciation reports:
-- DatabaseLayer.DBLedger.GetRate, FactoryDepreciation).
ALTER TABLE LEDGER ADD DepreciationRate decimal(18,4) NULL
GO

-- 011 Smart lists: what its queries read. Brands, manufacturers and stock items are views
-- over the masters' own tables; the rest are tables of their own.
CREATE VIEW [Brand] AS SELECT CAST(ID AS nvarchar(20)) AS Symbol, Name, CAST(NULL AS nvarchar(50)) AS Entity, CAST(NULL AS nvarchar(50)) AS [Alert], CAST(NULL AS int) AS [User ID], CAST(NULL AS nvarchar(50)) AS Users, CAST(NULL AS nvarchar(50)) AS [Data Entity], ID AS UID, ID AS CUID FROM tblBrand
GO
CREATE VIEW [Manufacturer] AS SELECT CAST(ID AS nvarchar(20)) AS Symbol, Name FROM tblManufacturer
GO
CREATE VIEW Godown AS SELECT CAST(ID AS nvarchar(20)) AS Symbol, Name, CAST(NULL AS nvarchar(255)) AS [Address Details], CAST(NULL AS nvarchar(50)) AS [State/Province], CAST(NULL AS nvarchar(50)) AS Country, CAST(NULL AS nvarchar(50)) AS Telephone, CAST(NULL AS nvarchar(50)) AS [Fax No], CAST(NULL AS nvarchar(100)) AS [E-mail], CAST(NULL AS nvarchar(50)) AS Entity, CAST(NULL AS nvarchar(50)) AS [Alert], CAST(NULL AS nvarchar(50)) AS [Data Entity], ID AS UID, ID AS CUID, 0 AS Edit_Version, CAST(NULL AS nvarchar(255)) AS UDFField01, CAST(NULL AS nvarchar(255)) AS LayoutForBase FROM tblGodown
GO
CREATE VIEW ITEM AS SELECT CAST(ID AS nvarchar(20)) AS Part_No, Name FROM tblStockItem
GO
CREATE TABLE Budget_Simple (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Entity nvarchar(50) NULL, Scenario_Name nvarchar(100) NULL, Class nvarchar(50) NULL, [Code] nvarchar(50) NULL, [Description] nvarchar(255) NULL, [Date] datetime NULL, Unit_Code nvarchar(20) NULL, Increment decimal(18,4) NULL, Fixed_Value decimal(18,4) NULL, Daily_Start_Day int NULL, Daily_Number_Ratio decimal(18,4) NULL, Periodic_Number int NULL, Periodic_Ratio decimal(18,4) NULL, Periodic_Period nvarchar(20) NULL, Fiscal_Weights nvarchar(255) NULL, Months_Interval int NULL, Months_Number int NULL, Months_Ratio decimal(18,4) NULL, Months_Start int NULL, Entity_Weightage nvarchar(255) NULL, Voucher_Series_Limits nvarchar(255) NULL, [Alert] nvarchar(50) NULL, [Data Entity] nvarchar(50) NULL, UID int NULL, CUID int NULL)
GO
CREATE TABLE Unit_Compound (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Symbol nvarchar(20) NULL, [Unit of Measure] nvarchar(50) NULL, [Base Unit] nvarchar(20) NULL, Conversion decimal(18,4) NULL, [Second Base Unit] nvarchar(20) NULL, [Second Conversion] decimal(18,4) NULL, Entity nvarchar(50) NULL, [Alert] nvarchar(50) NULL, [Data Entity] nvarchar(50) NULL, [Date] datetime NULL, UID int NULL, CUID int NULL, Edit_Version int NULL)
GO
CREATE TABLE [Window Details] ([Window ID] nvarchar(20) NOT NULL PRIMARY KEY, [Show] bit NOT NULL DEFAULT 1)
GO
CREATE TABLE TRestoreMaster (WindowID nvarchar(50) NOT NULL PRIMARY KEY, Description nvarchar(255) NULL, Export bit NOT NULL DEFAULT 0)
GO
CREATE TABLE TCHBU (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, DepositDate datetime NULL, Amount decimal(18,2) NULL, Export bit NOT NULL DEFAULT 0)
GO
CREATE TABLE [Address] (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, City nvarchar(100) NULL)
GO
CREATE TABLE Uom_Conversion (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Row int NOT NULL, [Column] int NOT NULL)
GO
CREATE PROCEDURE Smart_List_Barcode_GetItems AS SELECT Part_No, Name FROM ITEM
GO

-- Payroll (003): designations of the designation master (Designation), and the holiday calendar's
-- holidays (HolidayMaster) with their dates (HolidayDetl).
CREATE TABLE Designation (DesignationID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Designation nvarchar(100) NULL)
GO
CREATE TABLE HolidayMaster (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Description nvarchar(255) NULL, IsPaidHoliday bit NOT NULL DEFAULT 0, TotalDays int NOT NULL DEFAULT 1, ModifiedDate datetime NULL)
GO
CREATE TABLE HolidayDetl (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, HolidayMasterID int NULL, HolidayDate datetime NULL, ISCompanyHoliday int NOT NULL DEFAULT 0)
GO
-- The payroll gallery's entries (003 frmPayrollGalleryNew reads them: menu ID, caption, feature, event, parent menu).
CREATE TABLE tblRightsMenus (fldID nvarchar(100) NOT NULL PRIMARY KEY, fldText nvarchar(255) NULL, fldFeature nvarchar(100) NULL, fldEvent nvarchar(255) NULL, fldParentMenu nvarchar(100) NULL)
GO

-- The ledger's own columns (013 Ledger, frmTestLedger: the ledger rows the screen saves).
ALTER TABLE LEDGER ADD BankDetailsID int NULL
GO
ALTER TABLE LEDGER ADD GroupsID int NULL
GO
ALTER TABLE LEDGER ADD InterestDetailsRangeID int NULL
GO
ALTER TABLE LEDGER ADD LastModifiedBy nvarchar(255) NULL
GO
ALTER TABLE LEDGER ADD ExCiseDetailsID int NULL
GO
ALTER TABLE LEDGER ADD GroupNo int NULL
GO
ALTER TABLE LEDGER ADD GUID nvarchar(50) NULL
GO
ALTER TABLE tblStockItem ADD Partnumber nvarchar(255) NULL
GO
ALTER TABLE tblStockItem ADD Description nvarchar(255) NULL
GO
ALTER TABLE tblStockItem ADD Remarks nvarchar(255) NULL
GO

-- Letters of credit (013 LCMaster, frmLCMaster, frmLCMaterialReceivingDetails): the LC's own columns, named after the entity's properties it saves.
ALTER TABLE tblLCMaster ADD LCName nvarchar(255) NULL
GO
ALTER TABLE tblLCMaster ADD MaintainIndentInformation bit NOT NULL DEFAULT 0
GO
ALTER TABLE tblLCMaster ADD MaintainLCTransactionDetails bit NOT NULL DEFAULT 0
GO
ALTER TABLE tblLCMaster ADD MaintainMaterialReceivingDetails bit NOT NULL DEFAULT 0
GO
ALTER TABLE tblLCMaster ADD MaintainCostingDetails bit NOT NULL DEFAULT 0
GO
ALTER TABLE tblLCMaster ADD GoodReceivedQty decimal(18,4) NULL
GO
ALTER TABLE tblLCMaster ADD CurrencyRate decimal(18,6) NULL
GO
ALTER TABLE tblLCMaster ADD LocalCurrency int NULL
GO
ALTER TABLE tblLCMaster ADD CommInvoiceQty decimal(18,4) NULL
GO
ALTER TABLE tblLCMaster ADD CommInvoiceValue decimal(18,4) NULL
GO
ALTER TABLE tblLCMaster ADD CustomInvoiceValue decimal(18,4) NULL
GO
ALTER TABLE tblLCMaster ADD BillOfEntryNo nvarchar(100) NULL
GO
ALTER TABLE tblLCMaster ADD InvCoverNoteNo nvarchar(100) NULL
GO
ALTER TABLE tblLCMaster ADD BLAWBCNNo nvarchar(100) NULL
GO
ALTER TABLE tblLCMaster ADD PortOfLoading nvarchar(255) NULL
GO
ALTER TABLE tblLCMaster ADD CFCompany nvarchar(255) NULL
GO
ALTER TABLE tblLCMaster ADD VesselName nvarchar(255) NULL
GO
ALTER TABLE tblLCMaster ADD VoyageNo nvarchar(100) NULL
GO
ALTER TABLE tblLCMaster ADD CommercialInvNo nvarchar(100) NULL
GO
ALTER TABLE tblLCMaster ADD CurrencyName nvarchar(100) NULL
GO

-- 013 manufacturing masters: warranty periods (013 Warranty, frmMachineDefinition's warranty list).
CREATE TABLE tblWarranty (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, Description nvarchar(255) NULL, Period int NULL, PeriodType int NULL)
GO
-- Masters the XML export of all masters reads (013 MasterXML through eHierarchy) that no screen keeps elsewhere yet.
CREATE TABLE tblCostCentreClass (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, RemoteID nvarchar(50) NULL)
GO
CREATE TABLE tblPriceLevel (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, RemoteID nvarchar(50) NULL)
GO
CREATE TABLE tblStockCategory (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, RemoteID nvarchar(50) NULL)
GO
CREATE TABLE tblStockGroup (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, RemoteID nvarchar(50) NULL)
GO
-- The ledger rows and groups the Excel ledger import writes (013 ImportFromExcel.ImportLedger).
ALTER TABLE LEDGER ADD LedgerName nvarchar(255) NULL
GO
ALTER TABLE LEDGER ADD GroupName nvarchar(255) NULL
GO
ALTER TABLE LEDGER ADD CreditAccCode nvarchar(100) NULL
GO
ALTER TABLE LEDGER ADD CreditAccholder nvarchar(255) NULL
GO
ALTER TABLE LEDGER ADD CreditAccName nvarchar(255) NULL
GO
ALTER TABLE LEDGER ADD IFSCode nvarchar(50) NULL
GO
ALTER TABLE LEDGER ADD Narration nvarchar(255) NULL
GO
ALTER TABLE LEDGER ADD VchType int NULL
GO
ALTER TABLE LEDGER ADD BalanceType int NULL
GO
ALTER TABLE LEDGER ADD OpeningBalance decimal(18,4) NULL
GO
ALTER TABLE LEDGER ADD MajorOBEDate datetime NULL
GO
ALTER TABLE LEDGER ADD Active bit NULL
GO
ALTER TABLE LEDGER ADD AddlDetails nvarchar(255) NULL
GO
ALTER TABLE LEDGER ADD CodeNo int NULL
GO
ALTER TABLE LEDGER ADD Tax_ID nvarchar(50) NULL
GO
ALTER TABLE LEDGER ADD CreatedOn datetime NULL
GO
ALTER TABLE LEDGER ADD CreatedBy nvarchar(255) NULL
GO
ALTER TABLE LEDGER ADD ModifiedOn datetime NULL
GO
ALTER TABLE LEDGER ADD ModifiedBy nvarchar(255) NULL
GO
ALTER TABLE [Group] ADD GroupName nvarchar(255) NULL
GO
ALTER TABLE [Group] ADD Active bit NULL
GO
-- Machines defined on the machine screen (013 frmMachineDefinition: the row its GENERIC_MASTER message describes).
CREATE TABLE MACHINE_DEFINITION (
    MACHINE_DEFINITION_ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    MACHINE_DEFINITION nvarchar(255) NULL,
    MACHINE_CATEGORY_ID int NULL,
    LOCATION_ID int NULL,
    VENDOR_ID int NULL,
    WARRANTY_PERIOD_ID int NULL,
    INSTALLATION_DATE nvarchar(255) NULL,
    SERIAL_NUMBER nvarchar(255) NULL,
    MODEL_YEAR nvarchar(255) NULL,
    MAINTENANCE_PROCEDURE nvarchar(255) NULL,
    MAINTENANCE_OP_COST nvarchar(255) NULL,
    MAINTENANCE_OP_COST_PER nvarchar(255) NULL,
    MAINTENANCE_OP_COST_EFFECTIVE_DATE nvarchar(255) NULL,
    MAINTENANCE_PIECE_COST nvarchar(255) NULL,
    MAINTENANCE_PIECE_COST_EFFECTIVE_DATE nvarchar(255) NULL,
    MAINTENANCE_FIXED_OH_VALUE nvarchar(255) NULL,
    MAINTENANCE_FIXED_OH_PER nvarchar(255) NULL,
    MAINTENANCE_FIXED_OH_EFFECTIVE_DATE nvarchar(255) NULL,
    MAINTENANCE_VARIABLE_OH_VALUE nvarchar(255) NULL,
    MAINTENANCE_VARIABLE_OH_PER nvarchar(255) NULL,
    MAINTENANCE_VARIABLE_OH_EFFECTIVE_DATE nvarchar(255) NULL,
    MAINTENANCE_FIXED_OH_AMOUNT bit NULL,
    MAINTENANCE_FIXED_OH_PERCENTAGE bit NULL,
    MAINTENANCE_VARIABLE_OH_AMOUNT bit NULL,
    MAINTENANCE_VARIABLE_OH_PERCENTAGE bit NULL
GO

-- 013 item attribute templates (frmStockItemAttributes): a template's name, description and remarks.
CREATE TABLE ItemAttribute (
    ItemAttributeID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Name nvarchar(255) NULL,
    Description nvarchar(255) NULL,
    Remarks nvarchar(255) NULL
)
GO

-- ===================================================================================
-- 013 small masters: brands' and manufacturers' descriptions (013 Brand,
-- Manufacturer: frmBrand, frmManufacturer save name, description and alias); tenders (013
-- Tender, frmTender: name, ledger, currency, kind, order, in use, validation mask).
-- ===================================================================================
ALTER TABLE tblBrand ADD Description nvarchar(255) NULL
GO
ALTER TABLE tblManufacturer ADD Description nvarchar(255) NULL
GO
ALTER TABLE tblManufacturer ADD AliasName nvarchar(255) NULL
GO
CREATE TABLE tblTender (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, LedgerID int NULL, CurrencyID int NULL, AdditionalDetailType int NULL, DisplayOrder int NULL, IsInActive bit NULL, ValidationMask nvarchar(255) NULL, RemoteID nvarchar(50) NULL)
GO

-- 013 voucher types: a voucher type's prefixes, suffixes and restart numbering (013 clsMasters.SaveVoucherType;
-- columns as VoucherPrefixView, VoucherSuffixView and VoucherRestartNumberingView name them).
CREATE TABLE VoucherPrefix (PrefixID int IDENTITY(1,1) NOT NULL PRIMARY KEY, VTypeID int NULL, RestartFrom datetime NULL, Particulars nvarchar(255) NULL)
GO
CREATE TABLE VoucherSuffix (SuffixID int IDENTITY(1,1) NOT NULL PRIMARY KEY, VTypeID int NULL, RestartFrom datetime NULL, Particulars nvarchar(255) NULL)
GO
CREATE TABLE VoucherRestartNumbering (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, VTypeID int NULL, RestartFrom datetime NULL, Particulars nvarchar(255) NULL, StartingNo nvarchar(50) NULL)
GO
-- The date a price list applies from (013 frmPriceList).
ALTER TABLE Price_List ADD ApplicableFrom datetime NULL
GO
-- Discount schemes and their rows (013 frmDiscountScheme: type of scheme as eDiscountScheme, stock item, quantity, rate).
CREATE TABLE DiscountScheme (DiscountSchemeID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL)
GO
CREATE TABLE DiscountSchemeDetail (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, DiscountSchemeID int NULL, TypeOfScheme int NULL, SchemeItemID int NULL, Quantity decimal(18,4) NULL, Rate decimal(18,4) NULL)
GO

-- 013 stock item: the opening balance (quantity, rate, value) and the options saved with the item.
ALTER TABLE tblStockItem ADD Openingbalance decimal(18,4) NULL
GO
ALTER TABLE tblStockItem ADD Openingrate decimal(18,4) NULL
GO
ALTER TABLE tblStockItem ADD Openingvalue decimal(18,4) NULL
GO
ALTER TABLE tblStockItem ADD Maintainbatches bit NULL
GO
ALTER TABLE tblStockItem ADD Expirydates bit NULL
GO
ALTER TABLE tblStockItem ADD Trackdateofmfg bit NULL
GO
ALTER TABLE tblStockItem ADD Maintaincomponents bit NULL
GO
ALTER TABLE tblStockItem ADD Isstandardrates bit NULL
GO
ALTER TABLE tblStockItem ADD Isdefaultledgers bit NULL
GO
ALTER TABLE tblStockItem ADD TrackSerialNumbers bit NULL
GO

-- ===================================================================================
-- 011 smart lists (GridDataProvider's list queries): the columns and views the
-- currency, cost category, cost-centre class, cost centre, group, ledger, project and
-- transaction lists name, over the tables where their rows live (tblCurrency, CostCategory,
-- CostCentreClass, CostCentre, CostCentreAllocation, [Group], LEDGER, Project, Vouchers,
-- VoucherTypes, AccountingAllocations). A voucher's VchType is its voucher type's ID; a list
-- column the program keeps nowhere else is NULL or a new NULL column; every project is of
-- Type 1 (a computed column, so the project screen's saves leave it out).
-- ===================================================================================
CREATE VIEW Currency AS SELECT Currency_Name AS Symbol, CAST(1 AS decimal(18,6)) AS Conversion, 2 AS Decimals, sCurrencyCode AS Suffix, CAST(NULL AS nvarchar(50)) AS Entity, CAST(NULL AS nvarchar(50)) AS [Data Entity], CAST(NULL AS nvarchar(50)) AS [Alert], CAST(NULL AS nvarchar(50)) AS Import_Export, CAST(NULL AS int) AS [User ID], CAST(NULL AS nvarchar(50)) AS Users, Currency_ID AS UID, Currency_ID AS CUID, 0 AS Edit_Version, CAST(NULL AS nvarchar(255)) AS Layout, CAST(0 AS bit) AS [Default], CAST(NULL AS nvarchar(255)) AS UDFField01, CAST(NULL AS nvarchar(255)) AS [Report Title], Currency_NameVariation AS [Narration 1], sCurrencyName AS [Narration 2], CAST(NULL AS nvarchar(50)) AS [Language Name], CAST(NULL AS nvarchar(255)) AS [Style Sheet Name], CAST(NULL AS nvarchar(255)) AS [NarrStyle Sheet Name] FROM tblCurrency
GO
CREATE VIEW [Cost Center Category] AS SELECT CAST(CostCategoryID AS nvarchar(20)) AS Symbol, Name, CAST(NULL AS nvarchar(50)) AS [Data Entity], CAST(NULL AS nvarchar(50)) AS Entity, CAST(NULL AS nvarchar(50)) AS [Alert], CAST(NULL AS int) AS [User ID], CAST(NULL AS nvarchar(50)) AS Users, CostCategoryID AS UID, CostCategoryID AS CUID, CAST(NULL AS datetime) AS [Creation Date], 0 AS Edit_Version, CAST(NULL AS nvarchar(255)) AS LayoutForBase, CAST(0 AS bit) AS [Default], CAST(NULL AS nvarchar(255)) AS [Report Title], CAST(NULL AS nvarchar(255)) AS UDFField01, CAST(NULL AS nvarchar(50)) AS [Language Name], CAST(NULL AS nvarchar(255)) AS [Style Sheet Name], CAST(NULL AS nvarchar(255)) AS [NarrStyle Sheet Name] FROM CostCategory
GO
CREATE VIEW [Cost Category Table] AS SELECT CostCategoryID AS ID, Name AS Symbol FROM CostCategory
GO
CREATE VIEW Budget_Category AS SELECT Name AS Symbol, CostCentreClassID AS ID, 1 AS Apply, CAST(NULL AS nvarchar(50)) AS Entity, CAST(NULL AS nvarchar(50)) AS [Data Entity], CAST(NULL AS nvarchar(50)) AS [Alert], CAST(NULL AS int) AS [User ID], CAST(NULL AS nvarchar(50)) AS Users, CostCentreClassID AS UID, CostCentreClassID AS CUID, CAST(NULL AS int) AS CID FROM CostCentreClass
GO
CREATE VIEW Budget_ID AS SELECT CostCentreID AS ID, Name AS Symbol FROM CostCentre
GO
CREATE VIEW Voucher_Budget_Table AS SELECT c.VouchersID AS TID, c.ID AS BID, CAST(NULL AS int) AS CID, c.CategoryID AS CCID, v.VoucherDate AS [Date], c.Amount, v.Narration, CAST(NULL AS nvarchar(50)) AS dummy FROM CostCentreAllocation c LEFT JOIN Vouchers v ON v.VouchersID = c.VouchersID
GO
ALTER TABLE [Group] ADD Symbol nvarchar(50) NULL, Parent nvarchar(255) NULL, Under nvarchar(255) NULL, Type_Symbol nvarchar(50) NULL, Type int NULL, [Transaction Category] nvarchar(50) NULL, Affects nvarchar(50) NULL, Share_Capital bit NULL, Deductions bit NULL, Revenue bit NULL, [Likely Transactions] int NULL, Level int NULL, Entity nvarchar(50) NULL, [Alert] nvarchar(50) NULL, Beginning decimal(18,4) NULL, [User ID] int NULL, [Creation Date] datetime NULL, [Date] datetime NULL, Users nvarchar(50) NULL, [Data Entity] nvarchar(50) NULL, UID int NULL, CUID int NULL, Edit_Version int NULL, UDFBool01 bit NULL, UDFField01 nvarchar(255) NULL, UDFBool02 bit NULL, UDFBool03 bit NULL, UDFBool04 bit NULL, UDFBool05 bit NULL, UDFBool06 bit NULL
GO
ALTER TABLE Project ADD Type AS (1), Symbol nvarchar(50) NULL, UDFField01 nvarchar(255) NULL, Entity nvarchar(50) NULL, Users nvarchar(50) NULL, Edit_Version int NULL
GO
ALTER TABLE LEDGER ADD Symbol nvarchar(50) NULL, [Name Of Ledger] nvarchar(255) NULL, Address nvarchar(1000) NULL, [State/Province] nvarchar(100) NULL, TIN nvarchar(50) NULL, Country nvarchar(100) NULL, Telephone nvarchar(50) NULL, [Fax No] nvarchar(50) NULL, [E-mail] nvarchar(100) NULL, [Vat Reg No] nvarchar(50) NULL, [Pan Number] nvarchar(50) NULL, [Cst Number] nvarchar(50) NULL, Entity nvarchar(50) NULL, [Alert] nvarchar(50) NULL, Beginning decimal(18,4) NULL, Accounting bit NULL, Operating bit NULL, [Pricing] nvarchar(50) NULL, Groups nvarchar(255) NULL, [User ID] int NULL, [Creation Date] datetime NULL, [Date] datetime NULL, Users nvarchar(50) NULL, [Is Sales Order Party] bit NULL, [Address List] nvarchar(1000) NULL, [State List] nvarchar(1000) NULL,
 UDFField01 nvarchar(255) NULL, UDFField02 nvarchar(255) NULL, UDFField03 nvarchar(255) NULL, UDFField04 nvarchar(255) NULL, UDFField05 nvarchar(255) NULL, UDFField06 nvarchar(255) NULL, UDFField07 nvarchar(255) NULL, UDFField08 nvarchar(255) NULL, UDFField09 nvarchar(255) NULL, UDFField10 nvarchar(255) NULL,
 EditorText01 nvarchar(255) NULL, EditorText02 nvarchar(255) NULL, EditorText03 nvarchar(255) NULL, EditorText04 nvarchar(255) NULL, EditorText05 nvarchar(255) NULL, EditorText06 nvarchar(255) NULL, EditorText07 nvarchar(255) NULL, EditorText08 nvarchar(255) NULL, EditorText09 nvarchar(255) NULL, EditorText10 nvarchar(255) NULL,
 UDFBool01 bit NULL, UDFBool02 bit NULL, UDFBool03 bit NULL, UDFBool04 bit NULL, UDFBool05 bit NULL, UDFBool06 bit NULL, UDFBool07 bit NULL, UDFBool08 bit NULL, UDFBool09 bit NULL, UDFBool10 bit NULL,
 UDFNumber01 decimal(18,4) NULL, UDFNumber02 decimal(18,4) NULL, UDFNumber03 decimal(18,4) NULL, UDFNumber04 decimal(18,4) NULL, UDFNumber05 decimal(18,4) NULL, UDFNumber06 decimal(18,4) NULL, UDFNumber07 decimal(18,4) NULL, UDFNumber08 decimal(18,4) NULL, UDFNumber09 decimal(18,4) NULL, UDFNumber10 decimal(18,4) NULL,
 UDFDate01 datetime NULL, UDFDate02 datetime NULL, UDFDate03 datetime NULL, UDFDate04 datetime NULL, UDFDate05 datetime NULL, UDFDate06 datetime NULL, UDFDate07 datetime NULL, UDFDate08 datetime NULL, UDFDate09 datetime NULL, UDFDate10 datetime NULL,
 LayoutForBase nvarchar(255) NULL, ReportDefaultID int NULL, PaymentLegder nvarchar(255) NULL, Currency nvarchar(50) NULL, FCYOption int NULL, [Narration 1] nvarchar(255) NULL, [Narration 2] nvarchar(255) NULL, [How to display the amount?] int NULL, [Receivable to Name] nvarchar(255) NULL, [NRI Name] nvarchar(255) NULL, [NRI Account] nvarchar(50) NULL, [NRI Bank Name] nvarchar(255) NULL, [NRI Bank Branch Name] nvarchar(255) NULL, [NRI FCNR] bit NULL, [NRI FC] bit NULL, [NRI INR] bit NULL, [Report Title] nvarchar(255) NULL, [Language Name] nvarchar(50) NULL, [Style Sheet Name] nvarchar(255) NULL, [Payable to name] nvarchar(255) NULL, [BillTo Address] nvarchar(1000) NULL, [BillTo State] nvarchar(100) NULL, [ShipTo Address] nvarchar(1000) NULL, [ShipTo State] nvarchar(100) NULL, [Customer ID] nvarchar(50) NULL, [Teletax No] nvarchar(50) NULL, Type int NULL, UID int NULL, CUID int NULL, Edit_Version int NULL
GO
CREATE VIEW Voucher AS SELECT v.VouchersID AS ID, t.Name AS Voucher, v.VoucherTypesID AS VchType, v.Amount, v.Narration AS [Narration 1], CAST(NULL AS nvarchar(255)) AS [Narration 2], CAST(NULL AS nvarchar(50)) AS [Source Voucher No], CAST(NULL AS nvarchar(50)) AS [Master Voucher No], v.VoucherDate AS [Month/Day(English)], v.VoucherDate AS [Day/Month(English)], v.VoucherDate AS [MonthDay(C,AD)] FROM Vouchers v LEFT JOIN VoucherTypes t ON t.VoucherTypesID = v.VoucherTypesID
GO
CREATE VIEW Transactions AS SELECT a.AccountingAllocationsID AS ID, a.VouchersID AS VID, a.VouchersID AS [Voucher ID], a.VouchersID AS [Invoice ID], CAST(NULL AS int) AS [Manufacturing Order ID], g.Name AS [Group], v.VoucherNumber AS [Voucher No], v.VoucherDate AS [Date], l.Name AS Ledger, COALESCE(i.Amount, a.Amount) AS Amount, v.Narration AS [Narration 1], CAST(NULL AS nvarchar(255)) AS [Narration 2], si.Name AS [Item Name], i.Quantity, CAST(NULL AS decimal(18,4)) AS Alt_Qty, i.Rate AS [Rate per Unit], CAST(NULL AS decimal(18,4)) AS Conversion, CAST(NULL AS decimal(18,4)) AS Alt_Rate, i.Amount AS [Item Amount], u.sSymbol AS [Unit of Measure], CAST(NULL AS nvarchar(255)) AS Godown, CAST(NULL AS nvarchar(255)) AS [Cost Centre], CAST(NULL AS nvarchar(255)) AS [Cost Category], CAST(NULL AS nvarchar(255)) AS Project, CAST(NULL AS nvarchar(255)) AS [Bank Account], CAST(NULL AS nvarchar(255)) AS Budget, CAST(NULL AS nvarchar(50)) AS Currency, CAST(NULL AS decimal(18,6)) AS [Currency Exchange Rate], CAST(NULL AS nvarchar(50)) AS [Order No], CAST(NULL AS nvarchar(50)) AS Entity, CAST(NULL AS nvarchar(50)) AS Shift, CAST(NULL AS nvarchar(50)) AS Department, CAST(NULL AS datetime) AS DueDate, CAST(NULL AS nvarchar(255)) AS Salesperson, CAST(NULL AS nvarchar(50)) AS Area, CAST(NULL AS decimal(18,4)) AS [CF Number 1], CAST(NULL AS decimal(18,4)) AS [CF Number 2], CAST(NULL AS nvarchar(255)) AS [CF Text 1], CAST(NULL AS nvarchar(255)) AS [CF Text 2], CAST(NULL AS datetime) AS [CF Date], CAST(NULL AS datetime) AS [CF Time], v.Reference AS [Reference No], CAST(NULL AS decimal(18,4)) AS [Rate Per Alt Unit], CAST(NULL AS decimal(18,4)) AS [Alt Rate per Unit], CAST(NULL AS decimal(18,4)) AS Debit_FCY, CAST(NULL AS decimal(18,4)) AS Credit_FCY, CAST(NULL AS decimal(18,4)) AS [Discount FCY], CAST(NULL AS decimal(18,4)) AS Extras_Fcy, CAST(NULL AS nvarchar(1000)) AS [List of Serial Numbers] FROM AccountingAllocations a LEFT JOIN Vouchers v ON v.VouchersID = a.VouchersID LEFT JOIN LEDGER l ON l.ID = a.LedgerID LEFT JOIN [Group] g ON g.GroupID = l.ParentID LEFT JOIN InventoryAllocation i ON i.VouchersID = a.VouchersID AND i.LedgerID = a.LedgerID LEFT JOIN tblStockItem si ON si.ID = i.StockItemsID LEFT JOIN tblUnitOfMeasurements u ON u.iUnitOfMeasureID = si.UnitID
GO
CREATE VIEW [Invoice Table] AS SELECT VouchersID AS ID, PartyLedgerID AS CustomerID, CAST(NULL AS nvarchar(1000)) AS BillTo, CAST(NULL AS nvarchar(1000)) AS ShipTo, PartyName AS [Customer Name], CAST(NULL AS nvarchar(1000)) AS [Customer Address], CAST(NULL AS nvarchar(100)) AS [Customer State/Province], CAST(NULL AS nvarchar(50)) AS [Customer TIN] FROM Vouchers
GO
CREATE VIEW Purc_Br_Table AS SELECT VouchersID AS VID, PartyName AS [Supplier Name], CAST(NULL AS nvarchar(1000)) AS [Supplier Address], CAST(NULL AS nvarchar(100)) AS [Supplier State/Province], CAST(NULL AS nvarchar(50)) AS [Supplier TIN], CAST(NULL AS nvarchar(50)) AS Purc_Br_Form FROM Vouchers
GO
CREATE VIEW [Item Tax Table] AS SELECT a.AccountingAllocationsID AS TID, CASE WHEN t.TypeOfVoucher = 20 THEN 1 END AS Section FROM AccountingAllocations a LEFT JOIN Vouchers v ON v.VouchersID = a.VouchersID LEFT JOIN VoucherType t ON t.VoucherType_Id = v.VoucherTypesID
GO
CREATE VIEW Voucher_Bank_Table AS SELECT VouchersID AS TID, CAST(NULL AS nvarchar(255)) AS [Bank Name], CAST(NULL AS nvarchar(50)) AS [Branch Code], CAST(NULL AS nvarchar(50)) AS [Exchange Code], ChequeNumber AS [Cheque No], CAST(NULL AS datetime) AS [Instrument Date], CAST(NULL AS nvarchar(50)) AS [Currency], CAST(NULL AS nvarchar(50)) AS TT, CAST(NULL AS decimal(18,4)) AS Charges, CAST(NULL AS decimal(18,6)) AS [Exchange Rate] FROM Vouchers
GO

-- 012 vouchers: memorized documents and their reminders (012 MemorizeDAL, ReminderDate,
-- MemorizedDocumentList); a sales voucher's due date and the agent earning commission on it (012
-- DBTransactions.GetCommissionSalesVouchers, commission journal).
CREATE TABLE MemorizedDocuments (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, DocumentName nvarchar(255) NULL, RemindMe bit NULL, HowOften nvarchar(50) NULL, StartDate datetime NULL, VoucherID int NULL, TotalAmount decimal(18,4) NULL)
GO
ALTER TABLE Vouchers ADD DueDate datetime NULL
GO
ALTER TABLE Vouchers ADD AgentID int NULL
GO

-- 001 reports: the session's report tables the voucher register (frmVoucherRegister) counts and names
-- with the %t prefix (ReplaceTag/GetTempPrefix "tmp"): live vouchers, cancelled vouchers, voucher types.
CREATE VIEW tmpVoucher AS SELECT * FROM Vouchers WHERE IsCancelled = 0
GO
CREATE VIEW tmpCancelledvch AS SELECT * FROM Vouchers WHERE IsCancelled = 1
GO
CREATE VIEW tmpVchType AS SELECT VoucherTypesID AS Type_ID, Name FROM VoucherTypes
GO

-- 013 masters: the rates-of-exchange screen's currency tables (013 frmRateOfExchange.GetFillSQL:
-- tblStatutoryCurrency, tblCurrencySymbol, tblCurrencyFormat over tblCurrency, the standard rate its latest
-- StandardExchangeRate) and its functions: VaryCurr, a currency's change on a date (its buying rate that day
-- less the standard rate, else the standard rate less its selling rate), VarCurr (the currency is in use that
-- day) and NZero (no negative rate).
CREATE VIEW tblStatutoryCurrency AS SELECT Currency_ID AS pkCurID, Currency_ID AS CurrencySymbol, (SELECT TOP 1 s.MultiplyRate FROM StandardExchangeRate s WHERE s.CurrencyID = tblCurrency.Currency_ID ORDER BY s.ExchangeDate DESC) AS Exchange_Rate, CAST(NULL AS datetime) AS [From], CAST(NULL AS datetime) AS Upto FROM tblCurrency
GO
CREATE VIEW tblCurrencySymbol AS SELECT Currency_ID AS pkSymbolID, Currency_Name AS Currency_Symbol, sCurrencyName AS Currency_Formal, sCurrencyCode AS ISOCode FROM tblCurrency
GO
CREATE VIEW tblCurrencyFormat AS SELECT Currency_ID AS pkFormatID, Currency_ID AS Fk_CurrSymbolID, 0 AS NEGATIVE_CURR_SYM_POS, IsSuffix AS NO_SYM_PRECEDES, 0 AS NO_NEG_SIGN_POS, CAST(',' AS nvarchar(5)) AS THOUSAND_SEPARATOR, DecimalPlaces AS DECIMAL_PLACES FROM tblCurrency
GO
CREATE FUNCTION VaryCurr (@CurrencyID int, @Day datetime) RETURNS decimal(18,6) AS
BEGIN
    DECLARE @std decimal(18,6), @buy decimal(18,6), @sell decimal(18,6)
    SELECT @std = ISNULL((SELECT TOP 1 MultiplyRate FROM StandardExchangeRate WHERE CurrencyID = @CurrencyID ORDER BY ExchangeDate DESC), 0)
    SELECT @buy = (SELECT TOP 1 MultiplyRate FROM BuyingExchangeRate WHERE CurrencyID = @CurrencyID AND DATEDIFF(day, ExchangeDate, @Day) = 0)
    SELECT @sell = (SELECT TOP 1 MultiplyRate FROM SellingExchangeRate WHERE CurrencyID = @CurrencyID AND DATEDIFF(day, ExchangeDate, @Day) = 0)
    IF @buy IS NOT NULL RETURN @buy - @std
    IF @sell IS NOT NULL RETURN @std - @sell
    RETURN 0
END
GO
CREATE FUNCTION VarCurr (@CurrencyID int, @Day datetime) RETURNS bit AS
BEGIN
    RETURN 1
END
GO
CREATE FUNCTION NZero (@Value decimal(18,6)) RETURNS decimal(18,6) AS
BEGIN
    IF @Value < 0 RETURN 0
    RETURN @Value
END
GO
-- The statutory masters' records and rate rows (013 StatutoryMasterRows: a screen's text fields and
-- its rate grid's columns); service categories are the ledger's service tax categories (ServiceTaxCategory).
CREATE TABLE NatureOfGoods (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, Section nvarchar(50) NULL, PaymentCode nvarchar(50) NULL)
GO
CREATE TABLE NatureOfGoodsRate (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, MasterID int NULL, CollecteeType nvarchar(255) NULL, ApplicableFrom nvarchar(50) NULL, ExemptionLimit nvarchar(50) NULL, Rate nvarchar(50) NULL)
GO
CREATE TABLE NatureOfPayments (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, Section nvarchar(50) NULL, PaymentCode nvarchar(50) NULL)
GO
CREATE TABLE NatureOfPaymentsRate (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, MasterID int NULL, DeducteeType nvarchar(255) NULL, ApplicableFrom nvarchar(50) NULL, ExemptionLimit nvarchar(50) NULL, Rate nvarchar(50) NULL)
GO
ALTER TABLE ServiceTaxCategory ADD Code nvarchar(50) NULL
GO
ALTER TABLE ServiceTaxCategory ADD CategoryCode nvarchar(50) NULL
GO
ALTER TABLE ServiceTaxCategory ADD AccountingCode nvarchar(50) NULL
GO
CREATE TABLE ServiceTaxCategoryRate (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, MasterID int NULL, ApplicableFrom nvarchar(50) NULL, Abatement nvarchar(50) NULL, NotificationNo nvarchar(50) NULL, ServiceTaxRate nvarchar(50) NULL, CessRate nvarchar(50) NULL, SecCessRate nvarchar(50) NULL)
GO
CREATE TABLE DeducteeType (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, ResidentialStatus nvarchar(100) NULL, DeducteeStatus nvarchar(100) NULL)
GO
CREATE TABLE DeducteeTypeRate (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, MasterID int NULL, ApplicableFrom nvarchar(50) NULL, SurchargeExemptionLimit nvarchar(50) NULL, Surcharge nvarchar(50) NULL, AddlSurchargeCess nvarchar(50) NULL, AddlEducationCess nvarchar(50) NULL)
GO
CREATE TABLE FBTAssesseeType (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, ResidentialStatus nvarchar(100) NULL, CollecteeStatus nvarchar(100) NULL)
GO
CREATE TABLE FBTAssesseeTypeRate (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, MasterID int NULL, ApplicableFrom nvarchar(50) NULL, RateOfFBT nvarchar(50) NULL, Surcharge nvarchar(50) NULL, AddlSurchargeCess nvarchar(50) NULL, AddlEducationCess nvarchar(50) NULL)
GO
CREATE TABLE FBTCategory (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(255) NULL, Section nvarchar(50) NULL, PaymentCode nvarchar(50) NULL)
GO
CREATE TABLE FBTCategoryRate (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, MasterID int NULL, AssesseeCategory nvarchar(255) NULL, ApplicableFrom nvarchar(50) NULL, EligiblePercentage nvarchar(50) NULL)
GO
-- A ledger's credit limit and due days (013 frmCreditLimit, Ledger.CreditLimit/BillCreditPeriod) and the
-- other values of the ledger screen its entity keeps (Ledger: bill-wise, cost centres, inventory values
-- affected, tax numbers, bank account).
ALTER TABLE LEDGER ADD CreditLimit decimal(18,4) NULL
GO
ALTER TABLE LEDGER ADD BillCreditPeriod int NULL
GO
ALTER TABLE LEDGER ADD IsBillwiseOn bit NULL
GO
ALTER TABLE LEDGER ADD IsCostCentresOn bit NULL
GO
ALTER TABLE LEDGER ADD AffectsStock bit NULL
GO
ALTER TABLE LEDGER ADD IncomeTaxNumber nvarchar(50) NULL
GO
ALTER TABLE LEDGER ADD SalesTaxNumber nvarchar(50) NULL
GO
ALTER TABLE LEDGER ADD VATTINNumber nvarchar(50) NULL
GO
ALTER TABLE LEDGER ADD BankDetails nvarchar(100) NULL
GO
-- A customer's address (013 frmCustomerLedger; the fields of LedgerAddressDetail).
ALTER TABLE LedgerAddressDetail ADD Company nvarchar(255) NULL, ContactPerson nvarchar(255) NULL, Address nvarchar(1000) NULL, City nvarchar(100) NULL, State nvarchar(100) NULL, PinCode nvarchar(20) NULL, Country nvarchar(100) NULL, BusinessPhone nvarchar(50) NULL, BusinessPhoneOptional nvarchar(50) NULL, MobileNo nvarchar(50) NULL, Fax nvarchar(50) NULL, EMail nvarchar(100) NULL, HomePhone nvarchar(50) NULL, HomePhone2 nvarchar(50) NULL
GO
-- The discount (percent) of an item's rate in a price list (013 frmPriceList).
ALTER TABLE Price_List_Item ADD Discount decimal(18,4) NULL
GO
-- 001 reports: the lists the report options dialogs fill (ledgers of a group, or all
-- with -1; groups).
CREATE PROCEDURE usp_RCP_DayBook_Get @iGroupID int AS
SELECT ID, Name FROM LEDGER WHERE @iGroupID = -1 OR ParentID = @iGroupID ORDER BY Name
GO
CREATE PROCEDURE usp_RCP_GroupList_Get @ExcludeLedger bit, @bShowNotAvailableGroup bit AS
SELECT GroupID, Name FROM [Group] ORDER BY Name
GO
-- The classes the bank reconciliation by class (frmFormReconcilation) reads its opening bank amount from.
CREATE VIEW classes AS SELECT CostCentreClassID AS cls_id, Name AS cls_name, CAST(0 AS decimal(18,4)) AS BankAmount FROM CostCentreClass
GO
-- The chart of accounts the bank reconciliation's options dialog (DlgCRBankReconcilie) lists ledgers
-- from: groups (bs_is) and the ledgers under them (bs_is_a_c).
CREATE VIEW bs_is AS SELECT GroupID AS bsikey, 0 AS unique_key, Name AS groupname FROM [Group]
GO
CREATE VIEW bs_is_a_c AS SELECT ID AS bsi_key, 0 AS bsi_unique_key, ParentID AS bsi_group_key, Name AS bsi_name FROM LEDGER
GO
-- The bank dates and cheque numbers typed in the bank reconciliation: its UpdateRecords writes them onto the
-- vouchers through trnVoucher (VchId the voucher's ID); its GetBankVouchers reads them back with the bank's lines.
ALTER TABLE Vouchers ADD BankDate datetime NULL
GO
CREATE VIEW trnVoucher AS SELECT VouchersID AS VchId, BankDate, ChequeNumber AS ChequeNo FROM Vouchers
GO
-- 010 shell and 004 core: the scheduled tasks and their triggers (004 ScheduledTasks, DSTasks), the
-- reminders the calendar's appointments make and the main window's timer runs.
CREATE TABLE Tasks (TaskName nvarchar(255) NOT NULL PRIMARY KEY, ID int NULL, Type int NULL, Comment nvarchar(1000) NULL, AccountInformation nvarchar(255) NULL, ApplicationName nvarchar(255) NULL, Creator nvarchar(255) NULL, Flags nvarchar(255) NULL, IsSystem bit NULL, Parameters varbinary(max) NULL, Priority int NULL, TaskFlags int NULL, WorkingDirectory nvarchar(255) NULL)
GO
CREATE TABLE Triggers (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, TaskName nvarchar(255) NOT NULL, Type int NULL, Enabled bit NULL, StartTime datetime NULL, LastTimeShown datetime NULL, BeginDate datetime NULL, EndDate datetime NULL, [Count] int NULL, Days int NULL, DaysInterval int NULL, DaysOfTheWeek int NULL, Flags int NULL, Months int NULL, RandomSecondsInterval int NULL, SecondsDuration float NULL, SecondsInterval float NULL, WeeksInterval int NULL, WhichWeek int NULL)
GO
-- 003 payroll: the payroll masters (employees and their class history, attendance types, categories, departments,
-- grades, locations, weekly offs, leave and loan types), allowance/deduction heads with their formulas
-- and slabs, employee loans with their repayments, daily attendance (D_Attendance_Daily, written by
-- the procedures of 003 Attendance), the payroll settings and periods, and the payroll gallery's
-- entries (tblRightsMenus: ID the gallery opens, caption, table it counts, event, parent menu).
CREATE TABLE EmployeeMaster (EmpID int IDENTITY(1,1) NOT NULL PRIMARY KEY, EmployeeID nvarchar(50) NULL, Title nvarchar(20) NULL, FullName nvarchar(255) NULL, CompID int NOT NULL DEFAULT 1, JoinDate datetime NULL, ConfirmDate datetime NULL, RetireDate datetime NULL, LeftDate datetime NULL, BirthDate datetime NULL, Gender int NULL, MaritalStatus int NULL, BloodGroup int NULL, WorkStatus int NULL, Payment int NULL, ModeOfPayment int NULL, CategoryID int NULL, DeptID int NULL, DesignationID int NULL, GradeID int NULL, LocationID int NULL, WeeklyOffID int NULL, HSID int NULL, IsOverTime bit NOT NULL DEFAULT 0, isActive bit NOT NULL DEFAULT 1, Address nvarchar(1000) NULL, PermanentAddress nvarchar(1000) NULL, PhoneNo nvarchar(50) NULL, EMailID nvarchar(255) NULL, NoOfChildren int NULL, BankName nvarchar(255) NULL, Branch nvarchar(255) NULL, AccountNo nvarchar(50) NULL, PANNo nvarchar(50) NULL, PTaxNo nvarchar(50) NULL, ESICNo nvarchar(50) NULL, PFNo nvarchar(50) NULL, PassportNumber nvarchar(50) NULL, CountryOfIssue nvarchar(100) NULL, PassportExpiryDate datetime NULL, VisaNumber nvarchar(50) NULL, VisaExpiryDate datetime NULL, WorkPermitNumber nvarchar(50) NULL, ContractStartDate datetime NULL, ContractExpiryDate datetime NULL, Remark nvarchar(1000) NULL)
GO
CREATE TABLE EmployeeClass (EmployeeClassID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(100) NULL, PayCycleID int NULL)
GO
CREATE TABLE EmployeeClassDetails (EmployeeClassDetailsID int IDENTITY(1,1) NOT NULL PRIMARY KEY, EmpID int NULL, EmployeeClassID int NULL, ApplyFrom datetime NULL, BasicRate decimal(18,2) NULL)
GO
CREATE TABLE EmpCodeChange (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, EmpID int NULL, EmpCode nvarchar(50) NULL, CompID int NULL)
GO
CREATE TABLE SittingArrangement (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, EmployeeID nvarchar(50) NULL, [Date] datetime NULL, IsPresent bit NULL, IsHalfDay bit NULL)
GO
CREATE TABLE PayRoll_AttendanceProductionTypeMaster (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(254) NULL)
GO
CREATE TABLE Category (CategoryID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Category nvarchar(100) NULL)
GO
CREATE TABLE Department (DeptID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Department nvarchar(100) NULL)
GO
CREATE TABLE Grade (GradeID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Grade nvarchar(100) NULL)
GO
CREATE TABLE Location (LocationID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Location nvarchar(100) NULL)
GO
CREATE TABLE WeeklyOff (WeeklyOffID int IDENTITY(1,1) NOT NULL PRIMARY KEY, DayName nvarchar(100) NULL, Days nvarchar(100) NULL)
GO
CREATE TABLE LeaveMaster (LeaveID int IDENTITY(1,1) NOT NULL PRIMARY KEY, LeaveName nvarchar(100) NULL, MinimumLeave decimal(18,2) NULL, MaximumLeave decimal(18,2) NULL)
GO
CREATE TABLE LoanMaster (LoanID int IDENTITY(1,1) NOT NULL PRIMARY KEY, LoanName nvarchar(100) NULL)
GO
CREATE TABLE PaymentHeads (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Name nvarchar(100) NULL, Abbreviation nvarchar(50) NULL, PrintName nvarchar(100) NULL, HeadType int NOT NULL DEFAULT 0, IsBlocked bit NOT NULL DEFAULT 0, PrintInPaySlip bit NOT NULL DEFAULT 1, Taxable bit NOT NULL DEFAULT 0, Tax decimal(18,2) NULL, TaxSign int NULL, AffectsESIC bit NOT NULL DEFAULT 0, AffectsPF bit NOT NULL DEFAULT 0, UseForGratuity bit NOT NULL DEFAULT 0)
GO
CREATE TABLE PaymentHeadFormula (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, PaymentHeadID int NOT NULL, IsBlock bit NOT NULL DEFAULT 0, FormulaStartDate datetime NULL, FormulaEndDate datetime NULL, ApplyToAll bit NOT NULL DEFAULT 1, LocationID int NULL, CategoryID int NULL, DeptID int NULL, DesignationID int NULL, GradeID int NULL, MinAmount decimal(18,2) NULL, MaxAmount decimal(18,2) NULL, RoundOff int NULL, AttendBased bit NOT NULL DEFAULT 0, FormulaType int NOT NULL DEFAULT 0, FixAmount decimal(18,2) NULL, IsPerDay bit NOT NULL DEFAULT 0, [Percent] decimal(18,4) NULL, AllowBasedOn nvarchar(255) NULL, BasicType nvarchar(50) NULL, SlabBasedOn nvarchar(255) NULL, ValueType int NULL, SlabElseAmt decimal(18,2) NULL)
GO
CREATE TABLE PaymentHeadSlabDetails (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, FormulaID int NOT NULL, StartAmount decimal(18,2) NULL, EndAmount decimal(18,2) NULL, Value decimal(18,2) NULL)
GO
CREATE TABLE EmployeeLoan (EmployeeLoanID int IDENTITY(1,1) NOT NULL PRIMARY KEY, EmployeeID int NULL, LoanID int NULL, LoanAmount decimal(18,2) NULL, NoOfInstallment int NULL, InterestRate decimal(18,4) NULL, ApplicationDate datetime NULL, SanctionDate datetime NULL, MaxCarryForwardAmount decimal(18,2) NULL, TotalAmount decimal(18,2) NULL)
GO
CREATE TABLE LoanRepaymentTbl (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, EmployeeLoanID int NOT NULL, InstallmentNo int NULL, RepayDate datetime NULL, Principal decimal(18,2) NULL, Interest decimal(18,2) NULL, Amount decimal(18,2) NULL, IsPaid bit NOT NULL DEFAULT 0)
GO
CREATE VIEW tblLoanRegister_T AS SELECT EmployeeLoanID AS LoanNo, EmployeeID AS EmpID FROM EmployeeLoan
GO
CREATE TABLE D_Attendance_Daily (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Dated datetime NULL, EMP_ID int NULL, RESULT decimal(18,2) NULL, LEAVE_ID int NULL, LateMark bit NULL, MARK nvarchar(10) NULL, OTHRS decimal(18,2) NULL, SLIP_HRS decimal(18,2) NULL, IS_LOCKED bit NULL, IS_PRODUCTION bit NULL, UnitId int NULL, ClassGroupDetails_Id int NULL, Midnight bit NULL)
GO
CREATE TABLE D_Attendance_Details (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, ParentID int NULL, D_Attendance_DailyID int NULL, MARK nvarchar(10) NULL, InTime datetime NULL, OutTime datetime NULL, IS_LOCKED bit NULL)
GO
CREATE VIEW AttendanceView AS SELECT EMP_ID AS EmpID, Dated, MARK, RESULT FROM D_Attendance_Daily
GO
-- A day's mark of an employee replaces the one stored for that day.
CREATE PROCEDURE gen_ins_D_AttendanceDaily
    @Dated datetime, @EMP_ID int, @RESULT decimal(18,2), @LEAVE_ID int, @LateMark bit, @MARK nvarchar(10),
    @OTHRS decimal(18,2), @SLIP_HRS decimal(18,2), @IS_LOCKED bit, @IS_PRODUCTION bit, @UnitId int, @ClassGroupDetails_Id int
AS
BEGIN
    DELETE FROM D_Attendance_Daily WHERE EMP_ID = @EMP_ID AND Dated = @Dated
    INSERT INTO D_Attendance_Daily (Dated, EMP_ID, RESULT, LEAVE_ID, LateMark, MARK, OTHRS, SLIP_HRS, IS_LOCKED, IS_PRODUCTION, UnitId, ClassGroupDetails_Id)
    VALUES (@Dated, @EMP_ID, @RESULT, @LEAVE_ID, @LateMark, @MARK, @OTHRS, @SLIP_HRS, @IS_LOCKED, @IS_PRODUCTION, @UnitId, @ClassGroupDetails_Id)
END
GO
CREATE PROCEDURE gen_upd_D_AttendanceDaily
    @Dated datetime, @EMP_ID int, @RESULT decimal(18,2), @LEAVE_ID int, @LateMark bit, @MARK nvarchar(10),
    @OTHRS decimal(18,2), @SLIP_HRS decimal(18,2), @IS_LOCKED bit, @IS_PRODUCTION bit, @UnitId int, @ClassGroupDetails_Id int
AS
BEGIN
    UPDATE D_Attendance_Daily SET RESULT = @RESULT, LEAVE_ID = @LEAVE_ID, LateMark = @LateMark, MARK = @MARK, OTHRS = @OTHRS, SLIP_HRS = @SLIP_HRS,
        IS_LOCKED = @IS_LOCKED, IS_PRODUCTION = @IS_PRODUCTION, UnitId = @UnitId, ClassGroupDetails_Id = @ClassGroupDetails_Id
    WHERE EMP_ID = @EMP_ID AND Dated = @Dated
END
GO
CREATE TABLE tblPayrollFeatures (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, fldCompanyName nvarchar(255) NULL, fldDoPF nvarchar(10) NULL, fldTimeStart nvarchar(50) NULL, fldTimeFormat nvarchar(50) NULL, fldCreatedBy nvarchar(100) NULL, fldCreatedDate datetime NULL, fldModifiedBy nvarchar(100) NULL, fldModifiedDate datetime NULL)
GO
CREATE TABLE tbl_payroll_payrollPeriod (periodId int IDENTITY(1,1) NOT NULL PRIMARY KEY, PeriodStartDate datetime NULL, PeriodEndDate datetime NULL, finalised bit NOT NULL DEFAULT 0)
GO
INSERT INTO tblRightsMenus (fldID, fldText, fldFeature, fldEvent, fldParentMenu) VALUES
('mnuPayrollMasters', 'Masters', '', 'frmPayrollFeatures', 'mnuPayroll'),
('{A2E3F974-D653-4086-9476-6DF9DC766EC5}', 'Monthly Attendance', 'D_Attendance_Daily', 'frmPayrollFeatures', 'mnuPayroll'),
('{0284e65e-a19a-4329-82a0-ca7eccebf0a5}', 'Date-wise Attendance', '', 'frmPayrollFeatures', 'mnuPayroll'),
('{0a2848bc-49f9-4c5c-8d1f-6df69637ed56}', 'Employee-wise Attendance', '', 'frmPayrollFeatures', 'mnuPayroll'),
('{e99c7cad-7018-4ab5-a52b-149e42a01577}', 'Production Units Register', '', 'frmPayrollFeatures', 'mnuPayroll'),
('FRMIMPORTFROMEXCEL', 'Import Attendance from Excel', '', 'frmPayrollFeatures', 'mnuPayroll'),
('FRMLEGENDS', 'Attendance Legends', '', 'frmPayrollFeatures', 'mnuPayroll'),
('FRMLISTOFEMPLOYEES', 'List of Employees', 'EmployeeMaster', 'frmPayrollFeatures', 'mnuPayroll'),
('FRMPAYMENTSTATUS', 'Payment Type', '', 'frmPayrollFeatures', 'mnuPayroll'),
('FRMPAYROLLFEATURES', 'Payroll Settings', '', 'frmPayrollFeatures', 'mnuPayroll'),
('{db227f79-3861-427d-9927-2be8faa62fd7}', 'Pay Sheet', '', 'frmPayrollFeatures', 'mnuPayroll'),
('{e844d4cf-dc21-414f-a01d-91ee758629c9}', 'Loan Repayment Statement', 'LoanRepaymentTbl', 'frmPayrollFeatures', 'mnuPayroll'),
('{f4f81f37-827c-4c69-a756-49b706333bd8}', 'Visa Expiry', '', 'frmPayrollFeatures', 'mnuPayroll'),
('{56c37cdb-ff9b-4163-bf0a-2085dc89725f}', 'Master Lists', '', 'frmPayrollFeatures', 'mnuPayroll'),
('mnuPayrollSetup', 'Pay Slips', '', 'frmPayrollFeatures', 'mnuPayroll'),
('{50F9204E-5D85-475c-B975-D7E391BDF64C}', 'Employee', 'EmployeeMaster', 'frmPayrollMasters', 'mnuPayrollMasters'),
('{d6200706-3af5-43f6-9c6f-963a14e2604a}', 'Designation', 'Designation', 'frmPayrollMasters', 'mnuPayrollMasters'),
('{f1b8d561-105f-4fff-b09b-ff63d6c03bc9}', 'Category', 'Category', 'frmPayrollMasters', 'mnuPayrollMasters'),
('{6083B6E8-EBD5-41ad-AA28-F068AF769C64}', 'Allowances', '', 'frmPayrollMasters', 'mnuPayrollMasters'),
('{D5A31BB2-177E-4f6d-BA27-297A6086B9AE}', 'Deductions', '', 'frmPayrollMasters', 'mnuPayrollMasters'),
('{7D536733-5EBB-439e-884E-764329542A7B}', 'Allowance Formulas', 'PaymentHeadFormula', 'frmPayrollMasters', 'mnuPayrollMasters'),
('{1C366E83-B0BD-4830-B023-4466156B8CB0}', 'Deduction Formulas', '', 'frmPayrollMasters', 'mnuPayrollMasters'),
('FRMLEAVE', 'Leave Types', 'LeaveMaster', 'frmPayrollMasters', 'mnuPayrollMasters'),
('FRMLOANMASTER', 'Loan Types', 'LoanMaster', 'frmPayrollMasters', 'mnuPayrollMasters'),
('FRMLOCATIONMASTER', 'Location', 'Location', 'frmPayrollMasters', 'mnuPayrollMasters'),
('FRMEMPLOAN', 'Employee Loan', 'EmployeeLoan', 'frmPayrollMasters', 'mnuPayrollMasters'),
('{65B9CC8B-DF5C-4006-8635-C0788AC03C2F}', 'Weekly Off', 'WeeklyOff', 'frmPayrollMasters', 'mnuPayrollMasters'),
('{ec557fff-ef57-4461-a20f-1fde26e61b8a}', 'Holiday Calendar', 'HolidayMaster', 'frmPayrollMasters', 'mnuPayrollMasters'),
('{9036BEF8-C366-4fa9-8BCF-25B64394DCBB}', 'Pay Slip', '', 'frmPaySlip', 'mnuPayrollSetup')
GO
-- 012 voucher entry: a voucher's attached files, kept under the voucher's Guid (012 frmAttachments,
-- frmDisplayAttachments): file name, extension, the file's path and a description.
CREATE TABLE ATTACHMENTS (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, GUID nvarchar(50) NULL, FILENAME nvarchar(255) NULL, EXTENSION nvarchar(20) NULL, SERVERFILENAME nvarchar(1000) NULL, DESCRIPTION nvarchar(255) NULL)
GO
-- A new company's own data: the primary account groups and their usual sub-groups, and
-- the primary voucher types with their kinds.
-- Account groups ([Group]): GroupID is the group's position index as the code numbers it (013 General1
-- GroupPositionIndex, 019 Group.ePositonIndex: Capital Account 10 ... Sundry Debtors 200 ... Indirect Expenses
-- 280); a primary group has ParentID 0 and PrimaryGroup 1, a sub-group the GroupID of its primary group and
-- PrimaryGroup 0 (as 009 ImportBridge stores Tally groups); GroupName repeats Name (013 ImportFromExcel looks
-- groups up by it); Nature is the group's eNature (019): 1 Assets, 2 Expenses, 3 Income, 4 Liabilities
-- (012 TransactionGlobal.GetLedgerNature). The names are those the code looks for (001 SQL.Group,
-- 013 LedgerService: "Bank Accounts", "Bank OD A/c", "Cash-in-hand", "Sundry Debtors", "Sundry Creditors",
-- "Direct Expenses").
ALTER TABLE [Group] ADD Nature int NULL
GO
SET IDENTITY_INSERT [Group] ON;
INSERT INTO [Group] (GroupID, Name, GroupName, ParentID, PrimaryGroup, Nature, Active) VALUES
 (10, 'Capital Account', 'Capital Account', 0, 1, 4, 1), (20, 'Loans (Liability)', 'Loans (Liability)', 0, 1, 4, 1),
 (30, 'Current Liabilities', 'Current Liabilities', 0, 1, 4, 1), (40, 'Fixed Assets', 'Fixed Assets', 0, 1, 1, 1),
 (50, 'Investments', 'Investments', 0, 1, 1, 1), (60, 'Current Assets', 'Current Assets', 0, 1, 1, 1),
 (70, 'Branch / Divisions', 'Branch / Divisions', 0, 1, 4, 1), (80, 'Misc. Expenses (ASSET)', 'Misc. Expenses (ASSET)', 0, 1, 1, 1),
 (90, 'Suspense A/c', 'Suspense A/c', 0, 1, 4, 1), (100, 'Reserves & Surplus', 'Reserves & Surplus', 10, 0, 4, 1),
 (110, 'Bank OD A/c', 'Bank OD A/c', 20, 0, 4, 1), (120, 'Secured Loans', 'Secured Loans', 20, 0, 4, 1),
 (130, 'Unsecured Loans', 'Unsecured Loans', 20, 0, 4, 1), (140, 'Duties & Taxes', 'Duties & Taxes', 30, 0, 4, 1),
 (150, 'Provisions', 'Provisions', 30, 0, 4, 1), (160, 'Sundry Creditors', 'Sundry Creditors', 30, 0, 4, 1),
 (170, 'Stock-in-hand', 'Stock-in-hand', 60, 0, 1, 1), (180, 'Deposits (Asset)', 'Deposits (Asset)', 60, 0, 1, 1),
 (190, 'Loans & Advances (Asset)', 'Loans & Advances (Asset)', 60, 0, 1, 1), (200, 'Sundry Debtors', 'Sundry Debtors', 60, 0, 1, 1),
 (210, 'Cash-in-hand', 'Cash-in-hand', 60, 0, 1, 1), (220, 'Bank Accounts', 'Bank Accounts', 60, 0, 1, 1),
 (230, 'Sales Accounts', 'Sales Accounts', 0, 1, 3, 1), (240, 'Purchase Accounts', 'Purchase Accounts', 0, 1, 2, 1),
 (250, 'Direct Incomes', 'Direct Incomes', 0, 1, 3, 1), (260, 'Direct Expenses', 'Direct Expenses', 0, 1, 2, 1),
 (270, 'Indirect Incomes', 'Indirect Incomes', 0, 1, 3, 1), (280, 'Indirect Expenses', 'Indirect Expenses', 0, 1, 2, 1)
SET IDENTITY_INSERT [Group] OFF
GO
-- Voucher type kinds: a kind is a primary voucher type numbered as 013 General1.VouchTypeMaster numbers it
-- (1 Contra, 2 Credit Note, 3 Debit Note, 4 Delivery Note, 5 Indent, 6 Journal, 7 Memorandum, 8 Mfg Plan,
-- 9 Payment, 10 Physical Stock, 11 Purchase, 12 Purchase Order, 13 Purchase Quotation, 14 Quotation, 15 Receipt,
-- 16 Receipt Note, 17 Rejections In, 18 Rejections Out, 19 Reversing Journal, 20 Sales, 21 Sales Order,
-- 22 Sales Plan, 23 Stock Journal, 24 TDS Journal, 25 TDS Payment, 26 Manufacturing Journal).
-- tblPrimaryVoucherType: PkPrimaryID is the kind, Primary_VoucherType its name (004 VoucherType.Abbr's field
-- name with spaces), fkStatutoryID 1 (the company's statutory unit; 013 frmScenario checks its lists against it).
-- VoucherType (the gallery, 013 voucher type screen, Vouchers.VoucherTypesID of the voucher window): TypeOfVoucher
-- is the type's kind (013 VoucherTypes.TypeOfVoucher/VoucherNature); one type per kind, the 9 first rows kept
-- (Memo is the Memorandum kind), the other kinds as types 10-26.
-- VoucherTypes (007 DRADERELQueries.VoucherTypeAbbr, SerialNoValidations, the Voucher and tmpVchType views,
-- 009 ImportBridge): the same types under the same IDs, with the abbreviation 004 VoucherType.Abbr gives the kind;
-- and 304, the excise payment (012 VoucherTypes.ExciseReceipts), which its own window enters and no gallery type is.
SET IDENTITY_INSERT tblPrimaryVoucherType ON;
INSERT INTO tblPrimaryVoucherType (PkPrimaryID, Primary_VoucherType, fkStatutoryID) VALUES
 (1, 'Contra', 1), (2, 'Credit Note', 1), (3, 'Debit Note', 1), (4, 'Delivery Note', 1), (5, 'Indent', 1), (6, 'Journal', 1),
 (7, 'Memorandum', 1), (8, 'Mfg Plan', 1), (9, 'Payment', 1), (10, 'Physical Stock', 1), (11, 'Purchase', 1),
 (12, 'Purchase Order', 1), (13, 'Purchase Quotation', 1), (14, 'Quotation', 1), (15, 'Receipt', 1), (16, 'Receipt Note', 1),
 (17, 'Rejections In', 1), (18, 'Rejections Out', 1), (19, 'Reversing Journal', 1), (20, 'Sales', 1), (21, 'Sales Order', 1),
 (22, 'Sales Plan', 1), (23, 'Stock Journal', 1), (24, 'TDS Journal', 1), (25, 'TDS Payment', 1), (26, 'Manufacturing Journal', 1)
SET IDENTITY_INSERT tblPrimaryVoucherType OFF
GO
ALTER TABLE VoucherType ADD TypeOfVoucher int NULL
GO
UPDATE VoucherType SET TypeOfVoucher = CASE Name WHEN 'Payment' THEN 9 WHEN 'Receipt' THEN 15 WHEN 'Contra' THEN 1 WHEN 'Journal' THEN 6 WHEN 'Sales' THEN 20
 WHEN 'Purchase' THEN 11 WHEN 'Credit Note' THEN 2 WHEN 'Debit Note' THEN 3 WHEN 'Memo' THEN 7 END
SET IDENTITY_INSERT VoucherType ON;
INSERT INTO VoucherType (VoucherType_Id, Name, TypeOfVoucher) VALUES
 (10, 'Delivery Note', 4), (11, 'Indent', 5), (12, 'Mfg Plan', 8), (13, 'Physical Stock', 10), (14, 'Purchase Order', 12),
 (15, 'Purchase Quotation', 13), (16, 'Quotation', 14), (17, 'Receipt Note', 16), (18, 'Rejections In', 17), (19, 'Rejections Out', 18),
 (20, 'Reversing Journal', 19), (21, 'Sales Order', 21), (22, 'Sales Plan', 22), (23, 'Stock Journal', 23), (24, 'TDS Journal', 24),
 (25, 'TDS Payment', 25), (26, 'Manufacturing Journal', 26)
SET IDENTITY_INSERT VoucherType OFF
GO
SET IDENTITY_INSERT VoucherTypes ON;
INSERT INTO VoucherTypes (VoucherTypesID, VoucherTypesAbbr, Name) VALUES
 (1, 'Pymt', 'Payment'), (2, 'Rcpt', 'Receipt'), (3, 'Ctra', 'Contra'), (4, 'Jrnl', 'Journal'), (5, 'Sale', 'Sales'), (6, 'Purc', 'Purchase'),
 (7, 'C/Note', 'Credit Note'), (8, 'D/Note', 'Debit Note'), (9, 'Memo', 'Memo'), (10, 'Dely Note', 'Delivery Note'), (11, 'Indent', 'Indent'),
 (12, 'Mfg Plan', 'Mfg Plan'), (13, 'Phy Stk', 'Physical Stock'), (14, 'Purc Order', 'Purchase Order'), (15, 'Purc Quot', 'Purchase Quotation'),
 (16, 'Quotation', 'Quotation'), (17, 'Rcpt Note', 'Receipt Note'), (18, 'Rej In', 'Rejections In'), (19, 'Rej Out', 'Rejections Out'),
 (20, 'Rev Jrnl', 'Reversing Journal'), (21, 'Sales Order', 'Sales Order'), (22, 'Sales Plan', 'Sales Plan'), (23, 'Stk Jrnl', 'Stock Journal'),
 (24, 'Jrnl', 'TDS Journal'), (25, 'Pymt', 'TDS Payment'), (26, 'Stk Jrnl', 'Manufacturing Journal'), (304, 'Exc Pymt', 'Excise Payment')
SET IDENTITY_INSERT VoucherTypes OFF
GO
-- 001 reports: the stock lines of live vouchers as the inventory, order and statutory
-- reports read them: each item line (InventoryAllocation) with its voucher, voucher type and kind
-- (VoucherType.TypeOfVoucher), stock item, godown (its first batch line), and Direction: 1 goods in
-- (its ledger line is a debit: purchase, credit note, receipt note, rejections in), -1 goods out
-- (a credit: sales, debit note, delivery note, rejections out), 0 for kinds that move no stock
-- (orders, quotations, indents, plans, memos); a line with no ledger (stock and manufacturing journals,
-- physical stock: 007 StockLines) goes in when IsDeemedPositive; OrderNo is the order an invoice names (InvoiceOrderList).
-- An item line with no ledger keeps its side: 1 for a destination / inward line.
ALTER TABLE InventoryAllocation ADD IsDeemedPositive bit NULL
GO
CREATE VIEW StockVoucherLines AS
SELECT i.InventoryAllocationID AS LineID, v.VouchersID, v.VoucherNumber, v.VoucherDate, v.VoucherTypesID, t.Name AS VoucherTypeName,
 t.TypeOfVoucher AS Kind, v.PartyLedgerID, v.PartyName, v.Narration, i.LedgerID, i.StockItemsID, s.Name AS ItemName, i.Quantity, i.Rate, i.Amount,
 CASE WHEN t.TypeOfVoucher IN (5, 7, 8, 12, 13, 14, 21, 22) THEN 0
  WHEN i.LedgerID = 0 THEN CASE WHEN i.IsDeemedPositive = 1 THEN 1 ELSE -1 END
  WHEN (SELECT MAX(CAST(a.DeemedPositive AS int)) FROM AccountingAllocations a WHERE a.VouchersID = v.VouchersID AND a.LedgerID = i.LedgerID) = 1 THEN 1 ELSE -1 END AS Direction,
 (SELECT MIN(b.GodownName) FROM BatchAllocations b WHERE b.VouchersID = v.VouchersID AND b.LedgerID = i.LedgerID AND b.InventoryID = i.ID) AS GodownName,
 (SELECT MIN(o.PurchaseOrderNo) FROM InvoiceOrderList o WHERE o.VouchersID = v.VouchersID) AS OrderNo
FROM InventoryAllocation i INNER JOIN Vouchers v ON v.VouchersID = i.VouchersID
LEFT JOIN VoucherType t ON t.VoucherType_Id = v.VoucherTypesID LEFT JOIN tblStockItem s ON s.ID = i.StockItemsID
WHERE v.IsCancelled = 0 AND v.IsOptional = 0
GO
-- 011 smart lists, restore, pivots; 008 charts: the ledger list's [Name Of Ledger] is the
-- ledger's Name (the masters and the bridge write Name); the rows deleted from
-- the smart lists, kept for Restore Deleted Data (table, row as XML; Export = 1 until restored).
ALTER TABLE LEDGER DROP COLUMN [Name Of Ledger]
GO
ALTER TABLE LEDGER ADD [Name Of Ledger] AS CAST(Name AS nvarchar(255))
GO
CREATE TABLE TRestoreMasterData (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, WindowID nvarchar(50) NOT NULL, TableName nvarchar(128) NOT NULL, Description nvarchar(255) NULL, RowData nvarchar(max) NULL, Export bit NOT NULL DEFAULT 1)
GO
-- The sales pivots (011 Sales by Category, Sales by Customer, ...): the item lines of the
-- vouchers (InventoryAllocation) with their item and its stock group (Primary when none), party,
-- date and voucher type (VoucherTypes as the bridge writes them, else the company's VoucherType list).
CREATE VIEW vw_BELMEVEL_SalesReportDatewise AS SELECT si.Name AS Stock_Item_Name, sg.Name AS Stock_Group_Name, v.VoucherDate AS [Date], i.Quantity AS Quantity_Billed, i.Amount, i.Rate, MONTH(v.VoucherDate) AS [Month], YEAR(v.VoucherDate) AS [Year], l.Name AS Ledger_Name, v.VoucherNumber AS Voucher_No, COALESCE(t.Name, vt.Name) AS Voucher_Type_Name FROM InventoryAllocation i JOIN Vouchers v ON v.VouchersID = i.VouchersID LEFT JOIN VoucherTypes t ON t.VoucherTypesID = v.VoucherTypesID LEFT JOIN VoucherType vt ON vt.VoucherType_Id = v.VoucherTypesID LEFT JOIN tblStockItem si ON si.ID = i.StockItemsID LEFT JOIN StockGroup sg ON sg.StockGroupID = COALESCE(NULLIF(si.Parentgroupid, 0), 1) LEFT JOIN LEDGER l ON l.ID = v.PartyLedgerID
GO
-- Contacts and customers (011 frmContacts, frmCustomersList) read [Address]: the addresses the ledger's
-- address dialog keeps (013 frmAddress, LedgerAddressDetail: the fields as 013 LedgerAddressDetail names
-- them), under their ledger's name; Letter is the name's first letter (the A-Z tabs).
ALTER TABLE LedgerAddressDetail ADD AddressName nvarchar(255) NULL, JobTitle nvarchar(100) NULL, Department nvarchar(100) NULL, Anniversary datetime NULL, Birthday datetime NULL
GO
DROP TABLE [Address]
GO
CREATE VIEW [Address] AS SELECT d.LedgerAddressDetailID AS ID, l.Name, d.ContactPerson AS Contact_Person, d.JobTitle AS Job_Title, d.Department, d.Company, d.Address, d.Fax, d.City, d.PinCode AS Pin_Code, d.State, d.Country, d.BusinessPhone AS Phone, d.BusinessPhoneOptional AS Phone_2, d.MobileNo AS Mobile_Phone, d.AddressName AS Street, UPPER(SUBSTRING(l.Name, 1, 1)) AS Letter, d.HomePhone AS Home_Phone, d.HomePhone2 AS Home_Phone_2, d.Anniversary, d.Birthday, d.EMail FROM LedgerAddressDetail d JOIN LEDGER l ON l.ID = d.LedgerID
GO
-- Barcode labels (011 frmCustomize): the items as the label window's item columns name them
-- (GetFieldCaption of its display fields ITEM.Part_No, ITEM.Name).
ALTER PROCEDURE Smart_List_Barcode_GetItems AS SELECT Part_No AS [Part No], Name FROM ITEM
GO
-- 012, the other voucher windows (stock, manufacturing and physical stock journals, POS, commission,
-- excise, quick payments, additional cost, recurring vouchers): the item lines of a voucher without ledgers
-- (007 StockLines: InventoryAllocation under ledger 0) keep their side in InventoryAllocation.IsDeemedPositive
-- (1 for a destination / inward line; added before the view StockVoucherLines, which reads it).
-- A ledger's type (012 frmPOS: 0 normal, 1 bill-wise tax ledgers it creates under Duties & Taxes).
ALTER TABLE LEDGER ADD LedgerType int NULL
GO
-- The POS payment options' tender kinds (012 frmPOSPaymentOptions.GetTenderTypeDataTable reads SALESTYPE): the
-- tenders of 013's tender master (tblTender) with the ledger each tender is paid into.
CREATE VIEW SALESTYPE AS SELECT ID AS SALESTYPECODE, Name AS SALESTYPEDESC, LedgerID FROM tblTender
GO

-- 013 master tools on the tables the screens write: the Excel ledger list reads the ledgers
-- the ledger screen keeps in LEDGER.
DROP TABLE S_MST_LEDGER
GO
CREATE VIEW S_MST_LEDGER AS SELECT ID AS MNUMBER, Name AS Lm_Name FROM LEDGER
GO
-- The stock items the Excel stock item import adds to tblStockItem, with the stock groups, categories,
-- manufacturers, units of measure, alternate units and VAT classes it looks up or adds (013 ImportFromExcel.ImportStockItem).
ALTER TABLE tblStockItem ADD StockGroupName nvarchar(255) NULL, StockCategoryName nvarchar(255) NULL, ManufacturerName nvarchar(255) NULL, ReorderLevel decimal(18,4) NULL, StockUOMCoefficient decimal(18,4) NULL, NumberOfUnits decimal(18,4) NULL, BatchApplicable bit NULL, SerialApplicable bit NULL, RateOfConversion decimal(18,4) NULL, UOM nvarchar(50) NULL, ConversionRate decimal(18,4) NULL, ActivateOn datetime NULL, CreatedOn datetime NULL, CreatedBy nvarchar(255) NULL, ModifiedOn datetime NULL, ModifiedBy nvarchar(255) NULL, Tax_ID int NULL, TaxName nvarchar(255) NULL, HSCode nvarchar(50) NULL, SubItemOf nvarchar(255) NULL
GO
ALTER TABLE StockGroup ADD Active bit NULL
GO
ALTER TABLE tblStockCategory ADD Active bit NULL
GO
ALTER TABLE tblManufacturer ADD Active bit NULL
GO
ALTER TABLE tblUnitOfMeasurements ADD Active bit NULL, AddNew bit NULL, UQC nvarchar(50) NULL, UnitOfMeasure nvarchar(100) NULL, BaseUnitID int NULL, AlternateUnitID int NULL, CoefficientOfUnit decimal(18,4) NULL, Narration nvarchar(255) NULL
GO
CREATE TABLE AlternateUnits (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, BaseUnit nvarchar(50) NULL, AlternateUnit nvarchar(50) NULL, ConversionForBase decimal(18,4) NULL, ReorderValue decimal(18,4) NULL)
GO
CREATE TABLE Taxes (Tax_ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, TaxName nvarchar(255) NULL, Active bit NULL)
GO

-- 012 voucher entry: the print definitions a voucher prints with (012 GridContainerNew.GetInvoiceParameters):
-- margins and page width/height in tenths of a millimetre, paper name, orientation, printer; a voucher without one prints on A4.
CREATE TABLE PrintDefinitionDetails (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, leftmargin int NULL, rightmargin int NULL, topmargin int NULL, bottommargin int NULL, pagesize nvarchar(50) NULL, width int NULL, height int NULL, orientation nvarchar(20) NULL, printer nvarchar(255) NULL)
GO
-- The item rate lookup of an invoice line (012 ItemPrice): the item lines of the saved vouchers with their party
-- (belmeVelTrn_Stock), the sales-side (_tinv: sales, credit notes) and purchase-side (tinv: purchases, debit notes)
-- vouchers, the voucher types with their side (1 sales, -1 purchase), the ledger discounts and the items' standard
-- selling/buying rates (none kept yet).
CREATE VIEW belmeVelTrn_Stock AS SELECT i.VouchersID AS VoucherID, i.StockItemsID AS ItemCode, i.Rate AS rate, CAST(0 AS decimal(18,4)) AS DiscountPercentage, i.InventoryAllocationID AS vch_num, v.PartyLedgerID AS ledgercode FROM InventoryAllocation i INNER JOIN Vouchers v ON v.VouchersID = i.VouchersID
GO
CREATE VIEW _tinv AS SELECT v.VouchersID AS Vch_code, v.VoucherTypesID AS VchType, v.IsCancelled AS Cancelled, v.VoucherDate AS Vch_Date, v.VouchersID AS vch_num, CAST(NULL AS int) AS LedConDisId FROM Vouchers v INNER JOIN VoucherType t ON t.VoucherType_Id = v.VoucherTypesID WHERE t.TypeOfVoucher IN (20, 2)
GO
CREATE VIEW tinv AS SELECT v.VouchersID AS Vch_code, v.VoucherTypesID AS VchType, v.IsCancelled AS Cancelled, v.VoucherDate AS Vch_Date, v.VouchersID AS vch_num, CAST(NULL AS int) AS LedConDisId FROM Vouchers v INNER JOIN VoucherType t ON t.VoucherType_Id = v.VoucherTypesID WHERE t.TypeOfVoucher IN (11, 3)
GO
CREATE VIEW belmeVelMst_Type AS SELECT VoucherType_Id AS Vouchernumber, CASE WHEN TypeOfVoucher IN (11, 3) THEN -1 ELSE 1 END AS SalesOrPurchase FROM VoucherType
GO
CREATE VIEW tacc AS SELECT VoucherType_Id AS Vch_Type FROM VoucherType
GO
CREATE TABLE tLedConDis_Trn (LedConDis_Id int IDENTITY(1,1) NOT NULL PRIMARY KEY, LedgerID int NULL, DiscountPercentage decimal(18,4) NULL)
GO
CREATE TABLE belmeVelMst_Stock (ItemCode int NOT NULL PRIMARY KEY, SellingRate decimal(18,4) NULL, PurchaseRate decimal(18,4) NULL, SellingDiscount decimal(18,4) NULL, PurchaseDiscount decimal(18,4) NULL)
GO
-- 003 payroll: a leave type's encashment, carry-forward and half-day rules (frmLeave,
-- names as 003 LeaveDataset's leave master).
ALTER TABLE LeaveMaster ADD Encashment bit NOT NULL DEFAULT 0
GO
ALTER TABLE LeaveMaster ADD CarryForward bit NOT NULL DEFAULT 0
GO
ALTER TABLE LeaveMaster ADD HalfDay bit NOT NULL DEFAULT 0
GO
ALTER TABLE LeaveMaster ADD MaxEncashment decimal(18,2) NULL
GO
ALTER TABLE LeaveMaster ADD MaxCarryForward decimal(18,2) NULL
GO
ALTER TABLE LeaveMaster ADD AddRate decimal(18,2) NULL
GO
-- The employee list (003 frmListOfEmployees, CS_PayrollProcess): the employees under the numeric
-- employeeID the list selects by, then their code and the rest of EmployeeMaster.
CREATE VIEW employees AS SELECT EmpID AS employeeID, EmployeeID AS Code, FullName, Title, CompID, JoinDate, ConfirmDate, RetireDate, LeftDate, BirthDate, Gender, MaritalStatus, BloodGroup, WorkStatus, Payment, ModeOfPayment, CategoryID, DeptID, DesignationID, GradeID, LocationID, WeeklyOffID, HSID, IsOverTime, isActive, Address, PermanentAddress, PhoneNo, EMailID, NoOfChildren, BankName, Branch, AccountNo, PANNo, PTaxNo, ESICNo, PFNo, PassportNumber, CountryOfIssue, PassportExpiryDate, VisaNumber, VisaExpiryDate, WorkPermitNumber, ContractStartDate, ContractExpiryDate, Remark FROM EmployeeMaster
GO
-- A day's in and out time of an employee (003 Attendance, the employee-wise attendance screen).
CREATE PROCEDURE gen_ins_D_AttendanceDetails
    @D_Attendance_DailyID int, @InTime datetime, @OutTime datetime, @IS_LOCKED bit
AS
BEGIN
    INSERT INTO D_Attendance_Details (D_Attendance_DailyID, InTime, OutTime, IS_LOCKED) VALUES (@D_Attendance_DailyID, @InTime, @OutTime, @IS_LOCKED)
END
GO
CREATE PROCEDURE gen_del_DailyAttendanceDetailsByDailyID
    @D_Attendance_DailyID int
AS
BEGIN
    DELETE FROM D_Attendance_Details WHERE D_Attendance_DailyID = @D_Attendance_DailyID
END
GO
-- 001 stock summary: the stock movements the stock valuation works through
-- (004 GetStockVouchers, ValuationMethodFactory): each item's opening balance (tblStockItem, dated
-- before any voucher), then the stock lines of live vouchers, inward positive at their rate, outward
-- negative (valued by the method).
CREATE VIEW StockVouchers AS
SELECT ID AS StockItemID, CAST('1900-01-01' AS datetime) AS VoucherDate, Openingbalance AS ActualQty, Openingrate AS Rate, Openingvalue AS Amount, CAST(NULL AS nvarchar(50)) AS TrackingNumber FROM tblStockItem WHERE Openingbalance <> 0
UNION ALL
SELECT StockItemsID, VoucherDate, Direction * Quantity, CASE WHEN Direction = 1 THEN Rate ELSE 0 END, CASE WHEN Direction = 1 THEN Amount ELSE 0 END, CAST(NULL AS nvarchar(50)) FROM StockVoucherLines WHERE Direction <> 0
GO
-- 013 masters: the stock item's group and category (013 StockItem.ParentGroupID/
-- CategoryID; its units are UnitID/AlternateID); the primary stock group every group sits under
-- (013 Constants.PRIMARY_STOCK_GROUP_ID = 1, StockGroup.InternalSave).
ALTER TABLE tblStockItem ADD Parentgroupid int NULL
GO
ALTER TABLE tblStockItem ADD Categoryid int NULL
GO
SET IDENTITY_INSERT StockGroup ON;
INSERT INTO StockGroup (StockGroupID, Name, ParentID) VALUES (1, 'Primary', 0)
SET IDENTITY_INSERT StockGroup OFF
GO
-- The re-order levels of the items (013 frmReorderLevel: lib/Items/GetReorderLevelData.sql, Save) and
-- the lists its grid names: periods (019 eReOrderPeriod), proportion types, priorities (RangeID).
CREATE TABLE [Period] (Per_PeriodID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Per_PeriodName nvarchar(50) NULL)
GO
CREATE TABLE ProportionType (Proportion_Type_Id int IDENTITY(1,1) NOT NULL PRIMARY KEY, Proportion_Type_Name nvarchar(50) NULL)
GO
CREATE TABLE Priority_Type (RangeID int IDENTITY(1,1) NOT NULL PRIMARY KEY, Priority nvarchar(50) NULL)
GO
CREATE TABLE tblReorderLevel (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, ItemID int NULL, Per_PeriodID int NULL, ProportionType_Id int NULL, Per_PriorityId int NULL, HighConsumption decimal(18,4) NULL, LowConsumption decimal(18,4) NULL)
GO
INSERT INTO [Period] (Per_PeriodName) VALUES ('Days'), ('Months'), ('Weeks'), ('Years')
GO
-- A scenario's voucher types are written as fkPrimaryID and read back as pkPrimaryID (013 frmScenario
-- InternalSave, FillIncludeExcludeList): the one value under both names.
ALTER TABLE tblScenario_Include DROP COLUMN pkPrimaryID
GO
ALTER TABLE tblScenario_Include ADD pkPrimaryID AS CAST(fkPrimaryID AS int)
GO
ALTER TABLE tblScenario_Exclude DROP COLUMN pkPrimaryID
GO
ALTER TABLE tblScenario_Exclude ADD pkPrimaryID AS CAST(fkPrimaryID AS int)
GO
-- 011 smart lists, restore: the ledger and group lists' Symbol is the record's ID (as the other
-- lists' Symbol), the group list's Parent the parent group's Symbol (the lists add the addresses and
-- the parent's name); a voucher deleted from the voucher window kept for Restore Deleted Data (TCHBU:
-- its number and its rows as XML).
ALTER TABLE LEDGER DROP COLUMN Symbol
GO
ALTER TABLE LEDGER ADD Symbol AS CAST(ID AS nvarchar(50))
GO
ALTER TABLE [Group] DROP COLUMN Symbol, Parent
GO
ALTER TABLE [Group] ADD Symbol AS CAST(GroupID AS nvarchar(50)), Parent AS CAST(NULLIF(ParentID, 0) AS nvarchar(50))
GO
ALTER TABLE TCHBU ADD VoucherNumber nvarchar(50) NULL, RowData nvarchar(max) NULL
GO
-- 001 reports: the ageing styles the stock ageing options list
-- (001 DlgCRStockAgeing.FillAgeingStyleCombo): the one the report ages by (Datas.StockAgeingAnalysisManager).
CREATE PROCEDURE spAPReportsGetAgeingStyleInfo AS SELECT 1 AS StyleID, 'Days: 0-30, 31-60, 61-90, 91-180, over 180' AS AgeingName
GO
-- The stock items as the excise stock register's options list them (001 DlgCRExciseStockRegister: T_STOCKITEM).
CREATE VIEW T_STOCKITEM AS SELECT ID AS StockItemID, Name AS ItemName FROM tblStockItem
GO

-- 012, the excise payment's save through frmVoucherBase:
-- an accounting line written on its own (InsertAccountingAllocations) keeps the line it offsets
-- (ParentID), its narration, accrual date and instrument; the debit/credit pairs of the entry
-- (InsertVoucherDebitCreditDetails) and the excise position of its lines (frmExcisePymtRcptNew).
ALTER TABLE AccountingAllocations ADD ParentID int NULL
GO
ALTER TABLE AccountingAllocations ADD Narration nvarchar(4000) NULL
GO
ALTER TABLE AccountingAllocations ADD AccrualDate datetime NULL
GO
ALTER TABLE AccountingAllocations ADD InstrumentNo nvarchar(50) NULL
GO
ALTER TABLE AccountingAllocations ADD InstrumentDate datetime NULL
GO
CREATE TABLE VoucherDebitCreditDetails (VoucherDebitCreditDetailsID int IDENTITY(1,1) NOT NULL PRIMARY KEY, VoucherTypeID int NULL, DebitLedgerID int NULL, CreditLedgerID int NULL, Amount decimal(18,4) NULL, AccountingAllocationID int NULL, ParentAccountingAllocationID int NULL)
GO
CREATE TABLE tTransactionsExcisePosition (tTransactionsExcisePositionID int IDENTITY(1,1) NOT NULL PRIMARY KEY, AccountingAllocationID int NULL, OtherAccountingAllocationID int NULL)
GO

-- 001 interest report; 013 ledger screen's interest settings: whether a ledger's interest
-- calculation is on (013 Ledger.IsInterestOn, frmTestLedger's "Activate interest calculation"); its
-- rate and method are its LedgerInterestDetail row (BillID = the ledger's ID).
ALTER TABLE LEDGER ADD IsInterestOn bit NULL
GO
-- 012 manufacturing order (frmManufacturingProcessOrder / ManufacturingOrder): one order row per order
-- voucher (its Vouchers row) with the item made, quantity, routing, batch, expiry and status (NEWSTOCKITEMORDER);
-- the statuses an order can have (NEWMOSTATUSMASTER, as 019 eStatus names them, which the screen shows back);
-- the routings offered (ProcessMaster, read only); the items offered are the stock items, their class the
-- stock group they sit under (StockItemParameters.ParentId(s)); the voucher type's id, name and kind
-- under the names the order's SQL gives them.
CREATE TABLE NEWSTOCKITEMORDER (VoucherID int NOT NULL PRIMARY KEY, OrderTypeID int NULL, OrderNumber nvarchar(50) NULL, BatchName nvarchar(255) NULL, StockItemID int NULL, ProcessTypeID int NULL, Quantity decimal(18,4) NULL, ExpiryDays nvarchar(20) NULL, ProjectID int NULL, Status int NULL, VouchersDate datetime NULL)
GO
CREATE TABLE NEWMOSTATUSMASTER (MOStatusId int NOT NULL PRIMARY KEY, MOStatus nvarchar(50) NULL)
GO
INSERT INTO NEWMOSTATUSMASTER (MOStatusId, MOStatus) VALUES (1, 'Not Started'), (2, 'Work In Progress'), (3, 'Completed'), (4, 'Cancelled'), (5, 'Hold')
GO
CREATE TABLE ProcessMaster (ProcessTypeID int IDENTITY(1,1) NOT NULL PRIMARY KEY, ProcessName nvarchar(255) NULL)
GO
CREATE VIEW NEWSTOCKITEMMASTER AS SELECT ID AS StockItemID, Name AS StockItemName, Description, Parentgroupid AS StockItemClassID FROM tblStockItem
GO
CREATE VIEW STOCKITEMCLASS AS SELECT StockGroupID AS StockItemClassID, Name AS StockItemClassName FROM StockGroup
GO
-- The class whose items the order offers (frmManufacturingProcessOrder sFIN_PRODUCT): a stock group of every new company.
INSERT INTO StockGroup (Name, ParentID) VALUES ('Finished Product', 1)
GO
ALTER TABLE VoucherType ADD VoucherTypeID AS (VoucherType_Id)
GO
ALTER TABLE VoucherType ADD VoucherTypeName AS CAST(Name AS nvarchar(255))
GO
ALTER TABLE VoucherType ADD ParentType AS (TypeOfVoucher)
GO
-- The order comparison (001 frmMfgOrderComparision, "Production (MFGJRNL): Cost Comparision Report"): the orders (all work-in-progress
-- ones, status 2, when @AllWIP is set) with what the manufacturing journals (kind 26) made of the order's item from the
-- order's date (their inward item lines: quantity, cost); a journal names no order, so they meet by item and date.
CREATE PROCEDURE prdcfgratRPTTPP_Mfg_Order_Comparision @nLANGID int, @AllWIP int, @AllDetails int, @Users int
AS
SELECT o.OrderNumber, o.VouchersDate, s.Name AS StockItemName, o.Quantity,
 (SELECT SUM(l.Quantity) FROM StockVoucherLines l WHERE l.Kind = 26 AND l.Direction = 1 AND l.StockItemsID = o.StockItemID AND l.VoucherDate >= o.VouchersDate) AS ProducedQuantity,
 (SELECT SUM(l.Amount) FROM StockVoucherLines l WHERE l.Kind = 26 AND l.Direction = 1 AND l.StockItemsID = o.StockItemID AND l.VoucherDate >= o.VouchersDate) AS ProducedAmount
FROM NEWSTOCKITEMORDER o LEFT JOIN tblStockItem s ON s.ID = o.StockItemID
WHERE @AllWIP = 0 OR o.Status = 2
ORDER BY o.OrderNumber
GO
-- i23: the setup assistant's "VAT TIN (composition)" box (010 frmPage2.SaveData / Load, FeaturesType.VATTinComposition),
-- written and read back with the other CompanyFeatures columns by 004 SaveFeaturesDetails / LoadFeaturesDetails.
ALTER TABLE CompanyFeatures ADD [VATTinComposition] nvarchar(255) NULL
GO
-- i27: the payroll gallery's Payment Advice entry (003 frmPayrollGalleryNew opens WID.Payroll.Reports.PaymentAdvice, the
-- payment advice of the month's pay sheet).
INSERT INTO tblRightsMenus (fldID, fldText, fldFeature, fldEvent, fldParentMenu) VALUES
('{3d5603c2-02d6-4b71-b8e5-0c5dc0e7f056}', 'Payment Advice', '', 'frmPayrollFeatures', 'mnuPayroll')
GO
-- i25 (007 DeleteIncompleteEntries and SearchDuplicatePaymentEntries, Tools > Repair Active Company in 010 MDIMain):
-- the lines and payments the repair looks up are the vouchers the program saves. tac_itemTrnLine: an item line
-- (InventoryAllocation) of its voucher (Header5Value) with its quantity, rate and MRP; tacifc_XXItemTrnLineAllocations:
-- the line's batch / godown lines (BatchAllocations, Header7Value its item line), so an entry left incomplete is one
-- whose item line has neither a quantity nor a batch line; tac_financialTrn: each payment (a voucher of a Payment kind
-- type, 9) with its number, amount, date and who entered it, owner type 5 and class 'IBPay', cancelled ones deleted.
DROP TABLE tac_itemTrnLine
GO
DROP TABLE tacifc_XXItemTrnLineAllocations
GO
DROP TABLE tac_financialTrn
GO
CREATE VIEW tac_itemTrnLine AS SELECT i.InventoryAllocationID AS tac_itemTrnLine_PrimaryKey, i.VouchersID AS tac_itemTrnLine_Header5Value, 0 AS tac_itemTrnLine_IsDelete, 0 AS Posted,
 COALESCE(i.Quantity, 0) AS tacifc_XXitemTrnLineAllocations_AllocatedQuantity, i.MRPRate AS tacifc_XXitemTrnLineAllocations_AllocatedMSRP, COALESCE(i.Rate, 0) AS tacifc_XXitemTrnLineAllocations_AllocatedPrice,
 COALESCE(i.Quantity, 0) AS tacifc_XXitemTrnLineAllocations_UMQTY, 0 AS tacifc_XXitemTrnLineAllocations_IsDelete
FROM InventoryAllocation i
GO
CREATE VIEW tacifc_XXItemTrnLineAllocations AS SELECT b.BatchAllocationsID AS tacifc_XXitemTrnLineAllocations_PrimaryKey, i.InventoryAllocationID AS tacifc_XXitemTrnLineAllocations_Header7Value, 0 AS tacifc_XXitemTrnLineAllocations_IsDelete
FROM BatchAllocations b INNER JOIN InventoryAllocation i ON i.VouchersID = b.VouchersID AND i.LedgerID = b.LedgerID AND i.ID = b.InventoryID
GO
CREATE VIEW tac_financialTrn AS SELECT v.VouchersID AS tac_financialTrn_PrimaryKey, v.VoucherNumber AS tac_financialTrn_TranNo, COALESCE(v.EnteredBy, '') AS tac_financialTrn_createUserId,
 v.Amount AS TAC_FINANCIALTRN_AMOUNTLOCAL, v.VoucherDate AS TAC_FINANCIALTRN_TRANDATE, 5 AS tac_financialTrn_ownerType, v.IsCancelled AS tac_financialTrn_isDelete, 'IBPay' AS TAC_FINANCIALTRN_OWNERCLASSID
FROM Vouchers v INNER JOIN VoucherType t ON t.VoucherType_Id = v.VoucherTypesID WHERE t.TypeOfVoucher = 9
GO
-- i25: a stock line's discount % (007 InventoryAllocations.GetSQLString writes it, AccountingAllocation.LoadAllocations
-- reads it back; 012 frmPOS shows it again on a reopened bill).
ALTER TABLE InventoryAllocation ADD Discount decimal(18,4) NULL
GO
-- i28 (011 smart lists: the Transactions view above gives each stock line of a ledger line (Item Name,
-- Quantity, Rate per Unit, Item Amount, Unit of Measure; Amount is then the item's) and the ledger's
-- group; [Item Tax Table].Section is 1 on the lines of a sales voucher (kind 20), which "Today's Sales
-- Transactions" reads). The smart lists' pivots (011 LedgerBalances, StockSummaryPivotReport,
-- StockSummaryUnitsPivotReport, AgentCommission, SALESPERSON, Attributes, PurchaseOrderAnalysisPivot,
-- SALESORDER, SALESORDERANALYSISPIVOT, SALESPAYMENT) read these views, under the column names they
-- select, over the ledgers, the vouchers' lines (AccountingAllocations) and their stock lines
-- (StockVoucherLines: live vouchers only). A balance is positive for Dr (the opening balance and the
-- debit lines, less the credit lines); the currency is the ledger's, else the company's.
CREATE VIEW vw_BELMEVEL_LedgerBalances AS SELECT g.Name AS [Group], l.Name AS Ledger_Name, COALESCE(NULLIF(l.Currency, ''), (SELECT MAX(CurrencySymbol) FROM CompanyFeatures)) AS CCY,
 COALESCE(l.OpeningBalance, 0) + COALESCE((SELECT SUM(CASE WHEN a.DeemedPositive = 1 THEN a.Amount ELSE -a.Amount END) FROM AccountingAllocations a JOIN Vouchers v ON v.VouchersID = a.VouchersID WHERE a.LedgerID = l.ID AND v.IsCancelled = 0 AND v.IsOptional = 0), 0) AS [CCY Balance],
 COALESCE(l.OpeningBalance, 0) + COALESCE((SELECT SUM(CASE WHEN a.DeemedPositive = 1 THEN a.Amount ELSE -a.Amount END) FROM AccountingAllocations a JOIN Vouchers v ON v.VouchersID = a.VouchersID WHERE a.LedgerID = l.ID AND v.IsCancelled = 0 AND v.IsOptional = 0), 0) AS Balance
FROM LEDGER l LEFT JOIN [Group] g ON g.GroupID = l.ParentID
GO
-- The stock lines that move stock (Direction not 0), with the item's stock group (Primary when none, 0) and the voucher's party.
CREATE VIEW vw_BELMEVEL_StockSummaryPivot AS SELECT s.ItemName AS Stock_Item_Name, sg.Name AS Stock_Group_Name, s.VoucherTypeName AS Voucher_Type, s.VoucherDate AS [Date], s.Quantity AS Quantity_Billed, s.VoucherNumber AS Form_No, s.Amount, v.Reference AS Bill_No, COALESCE(l.Name, s.PartyName) AS Ledger_Name, s.Rate
FROM StockVoucherLines s JOIN Vouchers v ON v.VouchersID = s.VouchersID LEFT JOIN tblStockItem si ON si.ID = s.StockItemsID LEFT JOIN StockGroup sg ON sg.StockGroupID = COALESCE(NULLIF(si.Parentgroupid, 0), 1) LEFT JOIN LEDGER l ON l.ID = s.PartyLedgerID WHERE s.Direction <> 0
GO
-- The same under the entity names StockSummaryUnitsPivotReport joins (a GUID is the row's ID).
CREATE VIEW ENT_Voucher AS SELECT v.VouchersID AS Voucher_GUID, v.PartyLedgerID AS Ledger_GUID, t.Name AS Voucher_Type, v.VoucherDate AS [Date], v.VoucherNumber AS Voucher_No, v.Reference AS Bill_No, v.IsCancelled AS Is_Cancelled FROM Vouchers v LEFT JOIN VoucherType t ON t.VoucherType_Id = v.VoucherTypesID WHERE v.IsOptional = 0
GO
CREATE VIEW ENT_VoucherItem AS SELECT VouchersID AS Voucher_GUID, StockItemsID AS Stock_Item_GUID, Quantity AS Quantity_Billed, Amount FROM StockVoucherLines WHERE Direction <> 0
GO
CREATE VIEW ENT_Ledger AS SELECT ID AS Ledger_GUID, Name AS Ledger_Name FROM LEDGER
GO
CREATE VIEW ENT_StockItem AS SELECT ID AS Stock_Item_GUID, Name AS Stock_Item_Name, COALESCE(NULLIF(Parentgroupid, 0), 1) AS Stock_Group_Id FROM tblStockItem
GO
CREATE VIEW ENT_StockGroup AS SELECT StockGroupID AS Stock_Group_GUID, Name AS Stock_Group_Name FROM StockGroup
GO
-- The item lines of sales invoices ('Invoice', kind 20) and delivery notes (kind 4) with the agent earning
-- commission on the voucher (Vouchers.AgentID, a ledger); no discount is kept; Last_Rate is the line's rate.
CREATE VIEW vw_BELMEVEL_SalesReportWithCommission AS SELECT s.VoucherDate AS [Date], s.VoucherNumber AS Voucher_No, COALESCE(l.Name, s.PartyName) AS Ledger_Name, ag.Name AS Agent_Commission_Ledger_Name, s.ItemName AS Stock_Item_Name, CAST(0 AS decimal(18,4)) AS Discount_Amount, s.Amount, s.Quantity AS Quantity_Billed, s.Rate AS Last_Rate,
 CASE WHEN s.Kind = 20 THEN 'Invoice' ELSE 'Delivery Note' END AS Voucher_Type_Name, CASE WHEN s.Kind = 20 THEN s.VoucherNumber ELSE '' END AS Invoice_No
FROM StockVoucherLines s JOIN Vouchers v ON v.VouchersID = s.VouchersID LEFT JOIN LEDGER l ON l.ID = s.PartyLedgerID LEFT JOIN LEDGER ag ON ag.ID = v.AgentID WHERE s.Kind IN (20, 4)
GO
-- Item attributes: each stock item's stock group and stock category.
CREATE VIEW vw_ItemAttributes AS SELECT si.Name AS ItemName, 'Stock Group' AS categoryname, sg.Name AS CategoryValue FROM tblStockItem si JOIN StockGroup sg ON sg.StockGroupID = COALESCE(NULLIF(si.Parentgroupid, 0), 1)
UNION ALL SELECT si.Name, 'Stock Category', c.Name FROM tblStockItem si JOIN tblStockCategory c ON c.ID = si.Categoryid
GO
-- The item lines of purchase orders (kind 12) and sales orders (kind 21).
CREATE VIEW vw_BELMEVEL_POAnalysis AS SELECT s.VoucherDate AS [Date], s.VoucherNumber AS Voucher_No, COALESCE(l.Name, s.PartyName) AS Ledger_Name, s.ItemName AS Stock_Item_Name, s.Quantity AS Quantity_Billed, s.Rate, s.Amount FROM StockVoucherLines s LEFT JOIN LEDGER l ON l.ID = s.PartyLedgerID WHERE s.Kind = 12
GO
CREATE VIEW vw_BELMEVEL_SalesOrderAnalysis AS SELECT s.VoucherDate AS [Date], s.VoucherNumber AS Voucher_No, COALESCE(l.Name, s.PartyName) AS Ledger_Name, s.ItemName AS Stock_Item_Name, s.Quantity AS Quantity_Billed, s.Rate, s.Amount FROM StockVoucherLines s LEFT JOIN LEDGER l ON l.ID = s.PartyLedgerID WHERE s.Kind = 21
GO
CREATE VIEW vw_BELMEVEL_SalesOrder AS SELECT s.VoucherDate AS [Date], s.VoucherNumber AS Order_No, COALESCE(l.Name, s.PartyName) AS Ledger_Name, s.ItemName AS Stock_Item_Name, s.Rate, s.Quantity, CAST(0 AS decimal(18,4)) AS OtherAmount, s.Amount FROM StockVoucherLines s LEFT JOIN LEDGER l ON l.ID = s.PartyLedgerID WHERE s.Kind = 21
GO
-- What the tenders of the POS invoices (012 frmPOS: EntityType POSInvoice, the tenders' debit lines) took,
-- in the tender's currency (tblTender.CurrencyID), else the company's.
CREATE VIEW vw_BELMEVEL_POSReport AS SELECT v.VoucherDate AS [Date], v.VoucherNumber AS Voucher_No, t.Name AS Voucher_Type, COALESCE(c.Currency_Name, (SELECT MAX(CurrencySymbol) FROM CompanyFeatures)) AS CCY, bl.Name AS Bank_Ledger_Name, COALESCE(l.Name, v.PartyName) AS Ledger_Name, a.Amount AS Balance
FROM AccountingAllocations a JOIN Vouchers v ON v.VouchersID = a.VouchersID LEFT JOIN VoucherType t ON t.VoucherType_Id = v.VoucherTypesID LEFT JOIN LEDGER bl ON bl.ID = a.LedgerID LEFT JOIN LEDGER l ON l.ID = v.PartyLedgerID
 LEFT JOIN tblTender td ON td.ID = (SELECT MIN(x.ID) FROM tblTender x WHERE x.LedgerID = a.LedgerID) LEFT JOIN tblCurrency c ON c.Currency_ID = td.CurrencyID
WHERE v.EntityType = 'POSInvoice' AND a.DeemedPositive = 1 AND v.IsCancelled = 0
GO
-- i26: the ledgers' opening balances (typed on the ledger screen: LEDGER.OpeningBalance, BalanceType 1 = Cr) as one line per ledger
-- on a voucher of its own (VouchersID = -the ledger's ID) dated before the books begin, beside the vouchers' lines; read by 001's
-- trial balance, balance sheet, ratio analysis, fund flow (and monthly fund flow), receipts & payments, ledger monthly summary and ledger interest.
CREATE VIEW AccountingAllocationsWithOpening AS SELECT VouchersID, LedgerID, Amount, DeemedPositive FROM AccountingAllocations
UNION ALL SELECT -ID, ID, OpeningBalance, CASE WHEN BalanceType = 1 THEN 0 ELSE 1 END FROM LEDGER WHERE OpeningBalance <> 0
GO
CREATE VIEW VouchersWithOpening AS SELECT VouchersID, VoucherDate, IsCancelled, IsOptional FROM Vouchers
UNION ALL SELECT -ID, CAST('1900-01-01' AS datetime), 0, 0 FROM LEDGER WHERE OpeningBalance <> 0
GO
-- i28: an item's part number is the one typed on the stock item screen (tblStockItem.Partnumber), read by 011
-- frmCustomize (Tools > Bar Code Printing: the item grid's Part No and the labels, Smart_List_Barcode_GetItems).
ALTER VIEW ITEM AS SELECT Partnumber AS Part_No, Name FROM tblStockItem
GO
-- i24b (013 frmStkItem: the opening quantity: frmItemAllocation writes a stock item's opening batches through
-- StockItem.BatchAllocations (StockItemBatchAllocation rows, GodownID 0 the main location) and frmSerialNo
-- their serial numbers through StockItemBatchAllocation.SerialNo (BatchSerialNumbers, as a voucher's are)).
CREATE TABLE StockItemBatchAllocation (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, StockItemID int NULL, Batch nvarchar(255) NULL, GodownID int NULL, ExpiryDate datetime NULL, ManufacturingDate datetime NULL, ExpiryPeriod nvarchar(50) NULL,
 OpeningBalance decimal(18,4) NULL, OpeningBalance_Unit2 decimal(18,4) NULL, OpeningBalance_Unit3 decimal(18,4) NULL, HAS_ADDITIONAL_UNIT bit NULL, OpeningRate decimal(18,4) NULL, OpeningValue decimal(18,4) NULL)
GO
ALTER TABLE BatchSerialNumbers ADD StockItemBatchAllocationID int NULL
GO
-- 013 frmDefaultLedgers: a stock item's default ledger (StockItemDefaultLedgerList.Ledger) and its percentage.
ALTER TABLE StockItemDefaultLedgerList ADD LedgerID int NULL, Percentage float NULL
GO
-- 013 frmBOM: a stock item's components (StockItem.ComponentList): the component item, its godown (0 the main location), quantity.
CREATE TABLE StockItemComponentList (ID int IDENTITY(1,1) NOT NULL PRIMARY KEY, StockItemID int NULL, ItemID int NULL, GodownID int NULL, ActualQty float NULL)
GO
-- 012 VoucherCommon's look-ups (Additional Cost of Purchase's Appropriate By and Project lists) and the manufacturing order's
-- project list: the stock categories as Categories (ID, Symbol the name), a project's ID and name as ProjectID/ProjectName.
CREATE VIEW Categories AS SELECT ID, Name AS Symbol FROM tblStockCategory
GO
ALTER TABLE Project ADD ProjectID AS (ID)
GO
ALTER TABLE Project ADD ProjectName AS CAST(Name AS nvarchar(255))
GO
-- 012 frmExcisePymtRcptNew.Delete: an excise payment goes with its lines (AccountingAllocations and the
-- VoucherDebitCreditDetails rows of its later lines).
CREATE PROCEDURE spDeleteExcisePyt
    @VouchersID int
AS
BEGIN
    DELETE FROM VoucherDebitCreditDetails WHERE AccountingAllocationID IN (SELECT AccountingAllocationsID FROM AccountingAllocations WHERE VouchersID = @VouchersID)
    DELETE FROM AccountingAllocations WHERE VouchersID = @VouchersID
    DELETE FROM Vouchers WHERE VouchersID = @VouchersID
END
GO
