''' <summary>
''' Enumerations shared across the program for tax, excise, barcode, numbering, security and other
''' settings. Most set their numbers explicitly, so those numbers, not declaration order, are what a
''' value holds. A member left without a number takes the previous value plus one, and the first
''' such member starts at 0. Several enums give one value two names. Several have no member at 0,
''' which is the value an unset variable of the enum holds.
''' </summary>
Public Enum eSectionNumber
    NA = 0
    SN197 = 1
    SN197A = 2
    SN206C = 3
End Enum

''' <summary>
''' Unnumbered, so CurrentFinyearEndingDate is 0 (the default), CurrentSystemDate 1 and OtherDate 2.
''' </summary>
Public Enum eStartingFrom
    CurrentFinyearEndingDate
    CurrentSystemDate
    OtherDate
End Enum

''' <summary>
''' Values run without gaps from 0 (NA) to 104, so a new category takes 105.
''' </summary>
Public Enum eServiceCategory
    NA = 0
    Advertising_Agency = 1
    Airport_Service = 2
    Air_Travel_Agent = 3
    Architect = 4
    Authorized_Service_Station = 5
    Banking_And_Financial_Service = 6
    Beauty_Treatment = 7
    Broadcasting = 8
    Business_Auxiliary = 9
    Business_Exhibition = 10
    Cable_Operators = 11
    Cargo_Handling = 12
    Charttered_Accountant = 13
    Clearing_And_Forwarding_Agent = 14
    Commercial_Training_And_Coaching = 15
    Construction = 16
    Consulting_Engineer = 17
    Convention = 18
    Courier = 19
    Credit_Rating_Agency = 20
    Custom_House_Agent = 21
    Dry_Cleaning = 22
    Erection_Commissioning_Installation = 23
    Event_Management = 24
    Facsimile = 25
    Fashion_Designing = 26
    Forward_Contract = 27
    Franchise = 28
    General_Insurance_Business = 29
    Goods_Transport_Agency = 30
    Goods_Transport_Operator = 31
    Health_Club_And_Fitness_Centers = 32
    Insurance_Auxiliary = 33
    Intellectual_Property = 34
    Interior_Decorator = 35
    Internet_Cafe = 36
    Leased_Circuits = 37
    Life_Insurance = 38
    Maintenance_And_Repair_Service = 39
    Management_Consultant = 40
    Mandap_Keeper = 41
    Market_Research_Agency = 42
    Mechnized_Slaughter_House = 43
    Online_Info_DB_Access_And_Retrieval = 44
    Opinion_Poll = 45
    Outdoor_Caterers = 46
    Pager = 47
    Pandal_And_Shamiana = 48
    Photography = 49
    Placement = 50
    Port = 51
    Practicing_Company_Secretary = 52
    Practicing_Cost_Accountant = 53
    Rail_Travel_Agent = 54
    Real_Estate_Agent = 55
    Rent_A_Cab_Service = 56
    Scientific_And_Technical_Consultancy = 57
    Security_Agency = 58
    Share_Broker = 59
    Sound_Recording = 60
    Steamer_Agents_Service = 61
    Storage_And_Warehouse = 62
    Survey_And_Exploration_of_Minerals = 63
    Technical_Testing_And_Analysis = 64
    Telegraph = 65
    Telephone_Service = 66
    Telex = 67
    Tour_Operator = 68
    Transport_of_Goods_by_Air = 69
    Travel_Agent_Other_Than_Air_OR_Rail = 70
    TV_And_Radio_Program_Production = 71
    Under_Writer = 72
    Video_Tape_Production = 73
    Cleaning_Services = 74
    Construction_of_Residential_Complex = 75
    Dredging_Services = 76
    Mailing_List_Compilation = 77
    Membership_of_Clubs = 78
    Packaging_Services = 79
    Site_Preparation_and_Clearance = 80
    Survey_and_Map_Making = 81
    Transport_of_Goods_Through_Pipeline_Or_Conduits = 82
    Advertising_of_Space_Or_Time = 83
    Air_Transport_of_Passengers = 84
    ATM_Operation_and_Maintenance = 85
    Auctioneers_Services = 86
    Business_Support_Services = 87
    Credit_Card_Related_Services = 88
    Internet_Telephony_Services = 89
    Public_Relations_Services = 90
    Recovery_Agent = 91
    Registrar_to_an_Issue = 92
    Share_Transfer_Agent = 93
    Ship_Management_Services = 94
    Sponsorship_Services_Other_Than_Sports = 95
    Transport_of_Goods_in_Containers_by_Rail = 96
    Transport_of_Persons_by_Cruise_Ships = 97
    Asset_Management = 98
    Design_Service = 99
    Development_and_Supply_of_Content = 100
    Mining_of_Mineral_Oil_Or_Gas = 101
    Renting_of_Immovable_Property = 102
    Telecommunication_Service = 103
    Works_Contract_Service = 104
End Enum

''' <summary>
''' Values 0 (NA) to 10 are all used; a new deductee type takes 11.
''' </summary>
Public Enum eDeducteeType
    NA = 0
    Association_Of_Persons = 1
    Body_Of_Individuals = 2
    Company_Non_Resident = 3
    Company_Resident = 4
    Co_Operative_Society = 5
    Individual_HUF_NonResident = 6
    Individual_HUF_Resident = 7
    Local_Authority = 8
    Partnership_Firm = 9
    Artificial_Juridical_Person = 10
End Enum

''' <summary>
''' Starts at 1 with nothing at 0, so an unset eExciseRule holds 0, which ToString shows as "0"
''' rather than a name.
''' </summary>
Public Enum eExciseRule
    Modvatable = 1
    NonModvatable = 2
    EouExport = 3
    CaptiveUse = 4
    CT1 = 5
    CT3 = 6
End Enum

Public Enum eCommissionType
    AsFlatRate = 0
    AsPercent = 1
End Enum

Public Enum eServiceTaxClassification
    NA = 0
    Exempt = 1
    Export = 2
End Enum

Public Enum eMethodOfCalculation
    NA = 0
    AdditionalDuty = 1
    OnTotalSales = 2
    SurchargeOnTax = 3
    TaxBasedOnItemRate = 4
    VAT = 5
    SAT = 6
End Enum

Public Enum eExciseArrears
    NA = 0
    ArrearsOthers = 1
    ArrearsRule8 = 2
    InterestOthers = 3
    InterestRule8 = 4
    Misc = 5
End Enum

''' <summary>
''' NotApplicable is -1, so the default 0 of an unset variable is FreeQuantity, not NotApplicable.
''' </summary>
Public Enum eDiscountScheme
    NotApplicable = -1
    FreeQuantity = 0
    RateOfDiscount = 1
End Enum

''' <summary>
''' Hour is 0 and the default; the periods rise in size up to Year at 4.
''' </summary>
Public Enum eMaintenancePendingPeriod
    Hour = 0
    Day = 1
    Week = 2
    Month = 3
    Year = 4
End Enum

''' <summary>
''' Starts at 1 with no name for 0. eCommissionCalculationMethod below gives 0 to NotApplicable and
''' uses 1 and 2 for total sales and item-wise, the same numbers as OnTotalSales and OnItem here.
''' </summary>
Public Enum eMethodOfCommissionCalculation
    OnTotalSales = 1
    OnItem = 2
End Enum

Public Enum eMethodOfExciseCalculation
    OnAssessableValue = 1
    OnDutyValue = 2
End Enum

''' <summary>
''' PLA is 1 here but 0 in eExciseOpeningType. RG23AII and RG23CII are 2 and 3 while RG23A and RG23C
''' are 1 and 2. So convert between the two enums by name, not by number.
''' </summary>
Public Enum eExciseDutyAdjustmentType
    PLA = 1
    RG23AII = 2
    RG23CII = 3
End Enum

Public Enum eExciseOpeningType
    PLA = 0
    RG23A = 1
    RG23C = 2
End Enum

Public Enum eExciseTypeOfPurchase
    NA = 0
    FirstStageDealer = 1
    Importer = 2
    Manufacturer = 3
    SecondStageDealer = 4
    SelfImporter = 5
End Enum

''' <summary>
''' India is 0 though listed second, so an unset value means India.
''' </summary>
Public Enum eAccounttingTerminology
    Europe = 1
    India = 0
End Enum

''' <summary>
''' Starts at 1; 0 has no member here.
''' </summary>
Public Enum eCountry
    India = 1
    Nepal = 2
    UAE = 3
    Bangladesh = 4
    Ghana = 5
    World = 6
End Enum

''' <summary>
''' NameAlias is 0, and so the default, though it is listed third.
''' </summary>
Public Enum eAppearanceOfNames
    AliasName = 1
    AliasOnly = 2
    NameAlias = 0
    NameOnly = 3
    AliasAndOriginal = 4
End Enum

''' <summary>
''' Unnumbered members count from 0 in order: NA is 0, AccountGroup 1, Godown 12 and Sequence 22.
''' None is a second name for NA.
''' </summary>
Public Enum eRefreshID
    NA
    AccountGroup
    Currency
    PriceLevel
    CostCentre
    StockGroup
    StockCategory
    Under
    CostCategory
    FirstUnit
    SecondUnit
    Ledger
    Godown
    Warranty
    Unit2
    Unit3
    Brand
    Manufacturer
    ExciseDutyType
    TypeOfItem
    Machine
    WorkCenter
    Sequence
    None = NA
    ItemAttributeView
End Enum

''' <summary>
''' Vouchers is 1 and each later member without a value adds one, so Routing is 35,
''' Payroll_AttendanceProductionType 36 and LCMaster 62. A member inserted before LCMaster renumbers
''' every member after it.
''' </summary>
Public Enum MultiUserSecurity
    'Inventory
    Vouchers = 1
    Budget
    CostCategory
    CostCentre
    Group
    Ledger
    StockGroup
    StockCategory
    StockItem
    Unit
    Godown
    Scenario
    VoucherType
    Currency
    CostCentreClass
    PriceLevel
    PriceList
    CreditLimit
    ReOrderLevel
    SalesPerson
    ItemAttribute
    Warranty
    Tender
    DiscountScheme
    Brand
    Manufacturer
    ExciseTypeOfDuty
    Project
    ProjectStatus
    TypeOfItem
    MRPList
    MachineDefinition
    WorkCenter
    Sequence
    Routing
    'Payroll
    Payroll_AttendanceProductionType
    Payroll_Category
    Payroll_Department
    Payroll_Designation
    Payroll_EmployeeLoan
    Payroll_EmployeeClass
    Payroll_Employee
    PayRoll_FormulaDetails
    Payroll_Gratuity
    Payroll_Holiday
    Payroll_Leave
    Payroll_Loan
    Payroll_Location
    Payroll_PaymentHead
    Payroll_WeeklyOff
    Payroll_Allowance
    Payroll_Deduction
    Payroll_Grade
    Payroll_MonthlyAttendance
    Payroll_AttendanceDateWise
    PayRoll_AttendanceEmployeeWise
    Payroll_LoanRepayment
    Payroll_PaySlip
    Payroll_PaySlipForAll
    Attributes
    AttributesDetails
    LCMaster
    ''' <summary>
    ''' Given explicitly because the counted members start at 1.
    ''' </summary>
    NOT_AVAILABLE = 0
    ''' <summary>
    ''' Each of these names shares the value of the member it points to; Designation and
    ''' Payroll_Designation are both 39, and Ledgers and Ledger are both 6.
    ''' </summary>
    Designation = Payroll_Designation
    Employee = Payroll_Employee
    EmployeeLoan = Payroll_EmployeeLoan
    LoanLeaveMaster = Payroll_Loan
    LocationMaster = Payroll_Location
    Ledgers = Ledger
    entityCurrency = Currency
    E_WorkCenter = WorkCenter
    Masters = Sequence + 1
    EssentialMaster
End Enum

''' <summary>
''' Not in calendar order: Months is 1 and Weeks is 2.
''' </summary>
Public Enum eReOrderPeriod
    Days = 0
    Months = 1
    Weeks = 2
    Years = 3
End Enum

Public Enum eNumberingType
    None = 0
    Automatic = 1
    Manual = 2
    Continuous = 3
End Enum

''' <summary>
''' Unnumbered, so DD_MMM_YYYY is 0 and DMMMYYYY, listed last, is 5.
''' </summary>
Public Enum eDateFormat
    DD_MMM_YYYY
    DDMMMYYYY
    DDMMYYYY
    MMMYYYY
    MMYYYY
    DMMMYYYY
End Enum

Public Enum ePriceCalculationMethod
    UsingPricing
    SummingItemPriceintheKit
    RecalculateItemPriceintheKit
End Enum

''' <summary>
''' Unnumbered, from NotApplicable at 0 (the default) up to Cash at 4.
''' </summary>
Public Enum ePaymentMode
    NotApplicable
    GiftVoucher
    DebitOrCreditCard
    Cheque
    Cash
End Enum

Public Enum eParticulars
    Yearly
    Monthly
    Never
End Enum

''' <summary>
''' The singular names are aliases of the plural ones with the same values 1, 2 and 4. With two
''' names on one value, ToString may give either, so compare values, not names.
''' </summary>
Public Enum eNature
    Assets = 1
    Expenses = 2
    Income = 3
    Liabilities = 4
    Asset = Assets
    Expense = Expenses
    Liability = Liabilities
End Enum

Public Enum eRoundingMethods
    NotApplicable = 0
    DownwardRounding = 1
    NormalRounding = 2
    UpwardRounding = 3
End Enum

Public Enum eCommissionCalculationMethod
    NotApplicable = 0
    TotalSales = 1
    ItemWise = 2
End Enum

''' <summary>
''' Each day is its own bit, so several days fit in one value. Monday Or Friday is 1 Or 16 = 17, and
''' (value And eDay.Friday) &lt;&gt; 0 finds Friday in it. All seven days together make 127.
''' </summary>
Public Enum eDay
    Monday = 1
    Tuesday = 2
    Wednesday = 4
    Thursday = 8
    Friday = 16
    Saturday = 32
    Sunday = 64
End Enum

''' <summary>
''' Listed by name, not by value. Values 0 to 30 are all used, so a new symbology takes 31. The
''' default 0 is EAN13, not NotApplicable. These numbers differ from eBarCodeType_DordabexLib (Code128
''' is 6 here, Code_128 is 8 there), so map between the two by name.
''' </summary>
Public Enum eBarcodeSymbology
    NotApplicable = -1
    Codabar = 13
    Code11 = 12
    Code128 = 6
    Code39 = 4
    Code39Ext = 5
    Code93 = 10
    Code93Ext = 11
    DeutschePostIdentcode = 27
    DeutschePostLeitcode = 26
    EAN128 = 7
    EAN13 = 0
    EAN14 = 19
    EAN8 = 1
    I2of5 = 3
    ITF14 = 20
    MSI = 16
    Numly = 17
    OPC = 25
    Planet = 15
    Postnet = 14
    PZN = 24
    RoyalMail4State = 28
    RoyalTntPostKix = 30
    S2of5 = 2
    SingaporePost4State = 29
    SSCC18 = 18
    SwissPostParcel = 23
    UPCA = 8
    UPCE = 9
    USPSSackLabel = 21
    USPSTrayLabel = 22
End Enum

''' <summary>
''' Values -1 and 0 to 35 are all used, so a new type takes 36; the default 0 is Code_39.
''' </summary>
Public Enum eBarCodeType_DordabexLib
    NotApplicable = -1
    Codabar = 2
    Code_128 = 8
    Code_39 = 0
    Code_93 = 6
    DeutschePost = 24
    EAN_128 = 9
    EAN_13 = 12
    EAN_13_plus_2 = 13
    EAN_13_plus_5 = 14
    EAN_14 = 11
    EAN_8 = 15
    EAN_8_plus_2 = 16
    EAN_8_plus_5 = 17
    Extended_39 = 1
    Extended_93 = 7
    FourState = 29
    Interleaved_2_of_5 = 4
    ISBN = 30
    ISMN = 32
    ISSN = 31
    Matrix_2_of_5 = 5
    MSI_Plessey = 22
    Planet_12 = 26
    Planet_14 = 27
    Plessey = 23
    PostNet = 25
    RM4SCC = 28
    SSCC = 10
    Standard_2_of_5 = 3
    Telepen = 33
    TelepenA = 34
    TelepenN = 35
    UPC_A = 18
    UPC_A_plus_2 = 19
    UPC_A_plus_5 = 20
    UPC_E = 21
End Enum

Public Enum eApplOn
    Always = 0
    Past_Due_Date = 1
End Enum

''' <summary>
''' Unnumbered, from Advance at 0 to TDS at 4.
''' </summary>
Public Enum eBillType
    Advance
    AgstRef
    NewRef
    OnAccount
    TDS
End Enum

Public Enum eAdditionalDetailType
    Cash
    Cheque
    CreditCard
    DebitCard
End Enum

Public Enum eBalanceType
    AllBalances
    CreditBalancesOnly
    DebitBalancesOnly
End Enum

Public Enum eFromType
    EffDateofTransaction
    DateofApplicability
    DateSpecifiedduringEntry
    DueDateofInvoiceOrRef
End Enum

Public Enum eBusinessType
    Retail
    Other
End Enum

''' <summary>
''' Written in brackets because Default is a Visual Basic keyword; it is another name for Normal, 0.
''' </summary>
Public Enum eEntryStyle
    Normal = 0
    QuickPayment = 1
    QuickReceipt = 2
    CommissionJournal = 3
    PayRoll = 4
    [Default] = Normal
End Enum

Public Enum eMethodOfAllocation
    NotApplicable = 0
    AppropriateByQty = 1
    AppropriateByValue = 2
    NoAppropriation = 3
End Enum

''' <summary>
''' Starts at 1; an unset value, 0, is neither status.
''' </summary>
Public Enum eProcessStatus
    WorkInProgress = 1
    Completed = 2
End Enum

''' <summary>
''' Values 0 to 21 are all used; a new category takes 22.
''' </summary>
Public Enum eFBTCategory
    NotApplicable = 0
    Conference = 1
    Conveyance_ToursAndTravel_IncludingForeignTravel = 2
    EmployeesWelfare = 3
    Entertainment = 4
    FestivalCelebration = 5
    Gift = 6
    GroupTermSuperannuationFund_Or_Insurance = 7
    HotelBoardingAndLodging = 8
    MaintenanceOfGuestHouse = 9
    ProvisionForFreeOrConcessionalTicketsForPrivateJourney = 10
    ProvisionOfHospitalityOfEveryKind = 11
    RepairRunningAndMaintenanceOfAircraft = 12
    RepairRunningAndMaintenanceOfMotorCars = 13
    SalesPromotionIncludingPublicity = 14
    Scholarship = 15
    UseOfHealthClubAndSimilarFacilities = 16
    UseOfOtherClubFacilities = 17
    UseOfTelephone = 18
    ProvisionofServiceFacilityOrAmenitytoEmployee = 19
    SharesAllotedOrTransferredFreeofCostOrConcessionalRate = 20
    ToursandTravelIncludingForeignTravel = 21

End Enum

Public Enum eFBTAssesseeCategory
    NotApplicable = 0
    CarriageOfPassengersOrGoodsByAircraft = 1
    CarriageOfPassengersOrGoodsByMotorCar = 2
    ConstructionBusiness = 3
    Hotel = 4
    InTheBusinessOfCarriagePassengers = 5
    ManufactureOrProductionOfComputerSoftware = 6
    ManufactureOrProductionOfPharmaceuticals = 7
    Others = 8
    CarriageofPassengersOrGoodsbyShip = 9
End Enum

Public Enum eFBTAssesseeName
    NotApplicable = 0
    ArtificialJuridicalPersons = 1
    AssociationOfPersons = 2
    BodyOfIndividuals = 3
    FirmsOrDomesticCompanies = 4
    LocalAuthority = 5
    NonDomesticCompanies = 6
End Enum

''' <summary>
''' Starts at 1, so 0 has no name.
''' </summary>
Public Enum eFBTPaymentType
    AdvanceTax = 1
    SelfAssessmentTax = 2
    TaxOnRegularAssessment = 3
End Enum

''' <summary>
''' Repeats the numbers of eExciseTypeOfPurchase, with NotApplicable in place of NA. A value of
''' either enum read as the other keeps its meaning by name.
''' </summary>
Public Enum eNatureOfPurchase
    NotApplicable = 0
    FirstStageDealer = 1
    Importer = 2
    Manufacturer = 3
    SecondStageDealer = 4
    SelfImporter = 5
End Enum


''' <summary>
''' Values 0 to 13 are all used; a new duty type takes 14.
''' </summary>
Public Enum eExciseTypeOfDuty
    NotApplicable = 0
    ADE = 1
    AED_GSI = 2
    AED_TTA = 3
    AED_TTW = 4
    BasicExciseDuty = 5
    CVDOnImport = 6
    EducationCess = 7

    NCCD = 8
    SpecialAdditionalDuty = 9
    SpecialExciseDuty = 10
    SecondaryEducationCess = 11
    EducationCessonCVD = 12
    SecondaryEducationCessonCVD = 13
End Enum

''' <summary>
''' Values 0 to 15 are all used; a new nature takes 16.
''' </summary>
Public Enum eNatureOfPayment
    Not_Applicable = 0
    Name = 1
    Salary = 2
    Rent = 3
    Winnings_from_horse_races = 4
    Winnings_from_lottery_or_crossword_puzzle = 5
    Payments_to_contractors_and_subcontractors = 6
    Interest_on_securities = 7
    Interest_other_than_interest_on_securities = 8
    Insurance_Commission = 9
    Commission_on_sale_of_lottery_tickets = 10
    Commission_and_brokerage = 11
    Dividend_and_Income_from_units = 12
    Payment_in_respect_of_deposits_under_NSS = 13
    Payments_on_repurchase_of_units_by_mutual_funds_or_UTI = 14
    Fee_for_Professional_or_Technical_Services = 15

End Enum
