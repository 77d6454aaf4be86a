''' <summary>
''' Numbered error codes that the rest of the program uses to report validation failures and system
''' errors. Every member carries an explicit value, so declaration order has no effect on the
''' numbers. The value is the code that gets reported, so changing a value changes what callers see
''' even though the member name stays the same. No member has the value 0. A default ErrorCases
''' variable therefore holds an unnamed value, and ToString on it gives "0".
''' </summary>
Public Enum ErrorCases
#Region "Payroll Cases"

#Region "Employee"
    ''' <summary>
    ''' Payroll codes run without gaps from 40001 to 40127 across all the payroll regions below. A
    ''' region does not reserve its own block, so the next free payroll number is 40128.
    ''' </summary>
    HolidayOnSpecifiedDateIsAlreadyAssigned = 40001
    ''' <summary>
    ''' The loan codes form one unbroken block from 40002 to 40011, so the test value &gt;= 40002
    ''' And value &lt;= 40011 selects every loan check and nothing else. 40012 is already taken by
    ''' the delete case, so a loan code placed after this block cannot keep the block contiguous
    ''' without renumbering values that callers already report.
    ''' </summary>
    FailedToModifyEmployeeLoanAsLoanHasBeenAlreadyPaid = 40002
    EmployeeHasAlreadyTakenThisLoanAndIsNotYetPaid = 40003
    LoanAmountMustBeGreaterThanAlreadyRepaidAmount = 40004
    ''' <summary>
    ''' By name, 40005 to 40007 form a chain: joining date, then application date, then sanction
    ''' date. With joining on 1 March, application on 10 March and sanction on 5 March, both dates
    ''' pass the joining checks and only 40007 matches, because 5 March falls before 10 March.
    ''' </summary>
    LoanApplicationDateCannotBeLessThanJoiningDateOfEmployee = 40005
    LoanSanctionDateCannotBeLessThanJoiningDateOfEmployee = 40006
    LoanSanctionDateMustBeGreaterThanOrEqualToTheLoanApplicationDate = 40007
    LoanAmountMustBeGreaterThanZero = 40008
    ''' <summary>
    ''' The bounds 0 and 100 appear only in the member name. The enum holds no numeric limit, so it
    ''' does not settle whether 0 or 100 themselves are accepted.
    ''' </summary>
    InterestRateMustBeBetween0And100 = 40009
    NoOfInstallmentMustBeGreaterThanZero = 40010
    CarryForwardAmountMustBeGreaterThanOrEqualToZero = 40011
    ''' <summary>
    ''' Unlike 40013 and 40101, 40012 names no kind of record, so the same number stands for an
    ''' in-use refusal on any record type. The value alone does not tell a caller which record was
    ''' in use.
    ''' </summary>
    YouCannotDeleteThisRecordAsItIsAlreadyInUse = 40012
    YouCanNotDeleteThisEmployeeAsLoanTakenByTheEmployeeIsUnpaid = 40013
    ''' <summary>
    ''' The employee number codes follow the blank, invalid characters, already exists pattern that
    ''' recurs in this enum, as with address at 40042 and 40043 and the accounting name codes 60131
    ''' and 60132.
    ''' </summary>
    EmployeeNumberCannotBeLeftBlank = 40014
    EmployeeNumberContainsInvalidCharacters = 40015
    EmployeeNumberAlreadyExists = 40016
    BirthDateMustBeLessThanJoiningDate = 40017
    ''' <summary>
    ''' 40018 to 40028 each name one required field. Their values are consecutive in declaration
    ''' order, so Enum.GetNames, which sorts by value, lists them in this same order.
    ''' </summary>
    SpecifyDepartment = 40018
    SpecifyDesignation = 40019
    SpecifyLocation = 40020
    SpecifyCategory = 40021
    SpecifyGrade = 40022
    SpecifyTypeOfPayment = 40023
    SpecifyJoiningDate = 40024
    SpecifyWorkStatus = 40025
    SpecifyConfirmationDate = 40026
    SpecifyLeftDate = 40027
    SpecifyRetirementDate = 40028
    ''' <summary>
    ''' 40029 to 40037 pair with the Specify codes above. Each date gets a rule against today and a
    ''' rule against each earlier date: left date gets 40032 for today, 40033 for joining and 40034
    ''' for confirmation. The declared casing Cannotbe is what ToString returns. A case-sensitive
    ''' Enum.Parse of a differently cased name fails, even though source code may use any casing.
    ''' </summary>
    JoiningDateCannotbeGreaterThanTodaysDate = 40029
    ConfirmationDateCannotBeGreaterThanTodaysDate = 40030
    ConfirmationDateCannotBeLessThanJoiningDate = 40031
    LeftDateCannotBeGreaterThanTodaysDate = 40032
    LeftDateMustBeGreaterThanOrEqualToJoiningDate = 40033
    LeftDateMustBeGreaterThanOrEqualToConfirmationDate = 40034
    RetirementDateCannotBeGreaterThanTodaysDate = 40035
    RetirementDateMustBeGreaterThanOrEqualToJoiningDate = 40036
    RetirementDateMustBeGreaterThanOrEqualToConfirmationDate = 40037
    ''' <summary>
    ''' Work permit has only this invalid characters code in the enum. Passport has Specify and
    ''' expiry codes at 40049 and 40051, and visa has an expiry code at 40053.
    ''' </summary>
    WorkPermitNumberContainsInvalidCharacters = 40038
    ''' <summary>
    ''' 40039 to 40041 cover the contract period. 40041 says less than, so by name a start date
    ''' equal to the end date is on the rejected side.
    ''' </summary>
    SpecifyContractStartDate = 40039
    SpecifyContractExpiryDate = 40040
    ContractStartDateMustBeLessThanContractEndDate = 40041
    ''' <summary>
    ''' Address is the only field from 40042 to 40060 that has a blank code. The other fields here
    ''' get invalid characters codes, Specify codes or, for children, a range code.
    ''' </summary>
    AddressCannotBeLeftBlank = 40042
    AddressContainsInvalidCharacters = 40043
    PermanentAddressContainsInvalidCharacters = 40044
    PhoneContainsInvalidCharacters = 40045
    EMailIDContainsInvalidCharacters = 40046
    ''' <summary>
    ''' Zero children is allowed by name, so only a negative count such as -1 matches 40047.
    ''' </summary>
    NumberOfChildrenMustBeGreaterThanOrEqualToZero = 40047
    PassportNumberContainsInvalidCharacters = 40048
    SpecifyCountryOfIssuingPassport = 40049
    CountryOfIssueContainsInvalidCharacters = 40050
    SpecifyPassportExpiryDate = 40051
    VisaNumberContainsInvalidCharacters = 40052
    SpecifyVisaExpiryDate = 40053
    BankNameContainsInvalidCharacters = 40054
    AccountNumberContainsInvalidCharacters = 40055
    BranchContainsInvalidCharacters = 40056
    ''' <summary>
    ''' PAN, GIR, PF or EPF and ESIC appear in the Employee block only as invalid characters codes.
    ''' The missing rate cases for ESIC and provident fund are separate codes at 40099 and 40100.
    ''' </summary>
    PANNumberContainsInvalidCharacters = 40057
    GIRNumberContainsInvalidCharacters = 40058
    PFOrEPFNumberContainsInvalidCharacters = 40059
    ESICNumberContainsInvalidCharacters = 40060
#End Region

    ''' <summary>
    ''' This member sits between regions, but its number still follows the Employee block (40060 to
    ''' 40061). Members added later continue the same single sequence.
    ''' </summary>
    SpecifyApplyfromDate = 40061

#Region "Minimum Wages"
    ''' <summary>
    ''' The minimum wage codes mix two kinds of bound. Three codes need a value above zero, so 0
    ''' matches them. 40065 needs a value between 0 and 100, and its name does not say whether the
    ''' ends pass.
    ''' </summary>
    BasicRateMustBeGreaterThanZero = 40062
    AverageNumberOfDaysInMonthMustBeGreaterThanZero = 40063
    FlatRateMustBeGreaterThanZero = 40064
    PercentRateMustBeBetween0And100 = 40065
#End Region

    ''' <summary>
    ''' By name, 40066 is satisfied when any one of fixed basic, calculated basic or an allowance is
    ''' given. It therefore names the case where all three are absent.
    ''' </summary>
    SpecifyFixedBasicCalculatedBasicOrAtleastOneAllowance = 40066

#Region "Attendance And Production Master"
    ''' <summary>
    ''' The NoLongerExists codes here and elsewhere, such as 60002, 60123 and 60175, name a
    ''' reference to a record that is gone. The IsNotSpecified and MustBeSelected codes, such as
    ''' 40069, name a choice that was never made.
    ''' </summary>
    AttendanceOrProductionTypeNoLongerExists = 40067
    UnitOfMeasurementNoLongerExists = 40068
    UnitOfMeasurementMustBeSelected = 40069
#End Region
#Region "Payroll Calender Master"
    ''' <summary>
    ''' Calendar, leave and class codes continue the payroll sequence at 40070 to 40087 rather than
    ''' starting a new range per screen.
    ''' </summary>
    SelectionOfAllDaysIsNotAllowed = 40070
    ''' <summary>
    ''' 40070 and 40071 bound the same weekly selection from both sides. Selecting no day matches
    ''' 40071 and selecting every day matches 40070, so a valid selection lies strictly between.
    ''' 40072 names a selection of the same days saved twice.
    ''' </summary>
    NoWeeklyOffDaySelected = 40071
    WeeklyOffWithSameDaysAlreadyExists = 40072
    ''' <summary>
    ''' 40073 compares a new maximum with the leaves already used. With 10 used, lowering the
    ''' maximum to 8 matches it, while lowering it to 10 passes by name.
    ''' </summary>
    MaximumLeavesCannotBeLessThanAlreadyUsedLeaves = 40073
    ''' <summary>
    ''' 40074 accepts the saved add rate or any lower value, so raising a saved 0.5 to 0.6 matches
    ''' it. The Leave Scheme code 40081 separately keeps the rate between zero and one.
    ''' </summary>
    AddRateShouldBeLessThanOrEqualToOriginalSavedAddRate = 40074
#End Region

#Region "Leave Scheme Master"
    ''' <summary>
    ''' The Leave Scheme codes cap the year at 365 days. Minimum may be 0. Maximum must be above 0,
    ''' at most 365 and above the minimum, so a minimum of 10 with a maximum of 10 matches 40078.
    ''' </summary>
    MinimumLeavesShouldBeBetween0And365Days = 40075
    MaximumLeavesShouldBeGreaterThanZero = 40076
    MaximumLeavesCannotBeGreaterThan365Days = 40077
    MaximumLeavesShouldBeGreaterThanMinimumLeaves = 40078
    ''' <summary>
    ''' The upper bound for 40079 and 40080 is the maximum leaves value that 40076 to 40078 check.
    ''' With a maximum of 30, an encashment of 0 or of 31 matches 40079.
    ''' </summary>
    MaximumEncashmentShouldBeBetweenOneAndMaximumLeaves = 40079
    MaximumCarryForwardShouldBeBetweenOneAndMaximumLeaves = 40080
    AddRateShouldBeBetweenZeroAndOne = 40081
#End Region
#Region "Employee Class Master"

    ''' <summary>
    ''' Employee class entries are keyed by apply from date. 40082 covers two entries for one class
    ''' with the same date. 40084 to 40087 bound the date by joining date, left date and the class's
    ''' own date. A date equal to the left date matches 40085, while a date equal to the joining
    ''' date passes 40084.
    ''' </summary>
    ApplyFromDateForSpecifiedEmployeeClassIsAlreadyExist = 40082
    SpecifyAtleastOneEmployeeClass = 40083
    ApplyFromDateMustBeGreaterThanOrEqualToJoiningDate = 40084
    ApplyFromDateMustBeLessThanLeftDate = 40085
    SelectAppropriateDateRange = 40086
    ApplyFromDateMustBeGreaterThanOrEqualToApplyFromDateSpecifiedInEmployeeClass = 40087
#End Region

    ''' <summary>
    ''' Like 40061, 40066 and 40098 to 40100, this member sits between regions. #Region only groups
    ''' lines for the editor and has no effect on values.
    ''' </summary>
    SpecifyBasicSalary = 40088

#Region "Salary Basic Master"
    ''' <summary>
    ''' Salary basic and tax codes run from 40089 to 40093. 40092 and 40093 bound a tax amount from
    ''' both sides, so an amount of 0 matches 40092, and by name an amount equal to the given value
    ''' matches 40093.
    ''' </summary>
    DuplicateAbbreviation = 40089
    PrintNameCannotBeLeftBlank = 40090
    TaxPercentageShouldBeBetween0And100 = 40091
    TaxAmountShouldBeGreaterThanZero = 40092
    TaxAmountShouldBeLessThanGivenValue = 40093
#End Region
#Region "Gratuity Scheme Master"

    ''' <summary>
    ''' Gratuity days are bounded by 0 and 31. 40095 says greater than, so a from month and a to
    ''' month of 12 and 12 match it. 40097 rejects only a negative to month.
    ''' </summary>
    GratuityDaysOfAMonthMustBeBetween0And31 = 40094
    MonthsToMustBeGreaterThanMonthsFrom = 40095
    EligibilityDaysForGratuityMustBeBetween0And31 = 40096
    MonthsToMustBeGreaterThanOrEqualToZero = 40097

#End Region

    EmployeeClassDetailsDoesNotExist = 40098

    ''' <summary>
    ''' 40099 and 40100 name missing rates for ESIC and provident fund. They are separate from the
    ''' number format checks at 40060 and 40059.
    ''' </summary>
    RateOfESICIsNotSpecified = 40099
    RateOfProvidentFundIsNotSpecified = 40100

#Region "Employee Master"
    ''' <summary>
    ''' 40101 is a second employee delete guard beside 40013. One names marked attendance and the
    ''' other an unpaid loan, so each refusal reason reports its own number.
    ''' </summary>
    YouCannotDeleteThisEmployeeAsAttendanceIsMarked = 40101
#End Region

#Region "Formula Master"
    ''' <summary>
    ''' The Formula Master codes check slabs and amounts against an entered amount. A slab from 500
    ''' to 300 with an entered amount of 1000 matches 40106, but no less-than-entered code, since
    ''' both bounds are below 1000.
    ''' </summary>
    NoOfDaysIsNotSpecified = 40102
    StartAmountMustBeLessThanEnteredAmount = 40103
    EndAmountMustBeLessThanEnteredAmount = 40104
    SlabValueMustBeLessThanEnteredAmount = 40105
    StartAmountMustBeLessThanEndAmount = 40106
    ''' <summary>
    ''' The two date order codes differ in strictness by name. 40107 wants the end strictly after
    ''' the start, so equal dates match it. 40117 rejects only a from date after the end, so equal
    ''' dates pass.
    ''' </summary>
    FormulaEndDateMustBeGreaterThanFormulaStartDate = 40107
    InsteadOfSpecificSelectApplyToAllOptionIfYouDoNotWantAnySpecificOption = 40108
    FormulaDetailForThisDateRangeIsAlreadySpecified = 40109
    ''' <summary>
    ''' Together, 40110 and 40111 reject a maximum of 0 even when the minimum is 0. The pair 0 and 0
    ''' passes 40111, but the maximum of 0 matches 40110.
    ''' </summary>
    MaximumAmountCannotBeZero = 40110
    MaximumAmountMustBeGreaterThanOrEqualToMinimumAmount = 40111
    MaximumAmountMustBeLessThanEnteredAmount = 40112
    MinimumAmountMustBeLessThanEnteredAmount = 40113
    ''' <summary>
    ''' A fixed amount or a percentage of 0 matches 40114 or 40116. A fixed amount equal to the
    ''' entered amount matches 40115, because less than excludes equality.
    ''' </summary>
    FixedAmountMustBeGreaterThanZero = 40114
    FixedAmountMustBeLessThanEnteredAmount = 40115
    PercentageMustBeGreaterThanZero = 40116
    ProcessPeriodFromDateCannotBeGreaterThanProcessPeriodEndDate = 40117
    ''' <summary>
    ''' 40118 needs at least one slab. With an entered amount of 1000, an else amount of 0 passes
    ''' 40119 and 40120, and an else amount of 1000 matches 40120.
    ''' </summary>
    SpecifyAtleastOneSlab = 40118
    SlabElseAmountMustBeGreaterThanOrEqualToZero = 40119
    SlabElseAmountMustBeLessThanEnteredAmount = 40120
#End Region

#Region "Custom Field Master"
    ''' <summary>
    ''' 40121 uses the same 365 day year as the leave codes 40075 and 40077.
    ''' </summary>
    AttendanceDaysMustBeBetween0And365 = 40121
    AttendanceDayTypeIsNotSpecified = 40122

#End Region

#Region "Pieceratemaster"
    ''' <summary>
    ''' The piece rate codes close the payroll range. By name, an else rate equal to the if rate
    ''' matches 40127, because less than excludes equality.
    ''' </summary>
    TargetUnitsIsNotSpecified = 40123
    SymbolIsNotSpecified = 40124
    ''' <summary>
    ''' The lower case i in Rateif is part of the declared name. ToString returns it exactly as
    ''' declared, and a case-sensitive Enum.Parse needs this exact spelling.
    ''' </summary>
    RateifIsNotSpecified = 40125
    RateElseIsNotSpecified = 40126
    RateElseMustBeLessThanRateIf = 40127
#End Region

#End Region

#Region "Accounting Cases"

    ''' <summary>
    ''' Accounting codes start at 60001 and run to 60283, the highest value in this region. The next
    ''' free accounting number is 60284.
    ''' </summary>
    AccountGroupIsNotSpecified = 60001
    ''' <summary>
    ''' From 60001 to 60214 the names run largely in alphabetical order while the values climb by
    ''' one. Within that stretch, source order and Enum.GetNames order agree.
    ''' </summary>
    AccountGroupNoLongerExists = 60002
    AdditionalLedgerListIsNotAllowed = 60003
    AliasNameAlreadyExistsAsParentName = 60004
    AliasNameAlreadyExistsAsPartNumber = 60005
    AliasNameCannotBeLeftBlank = 60006
    AliasNameContainsInvalidCharacters = 60007
    ''' <summary>
    ''' The length codes name a limit one above the longest allowed value. LessThan66Characters
    ''' allows 65, so a 66 character alias matches 60008. Batch names allow 64 characters and bill
    ''' names 119.
    ''' </summary>
    AliasNameShouldBeLessThan66Characters = 60008
    AlternateUnitNoLongerExists = 60009
    AttributeCannotBeLeftBlank = 60010
    AttributeContainsInvalidCharacters = 60011
    AttributeNameCannotBeLeftBlank = 60012
    AttributeNameContainsInvalidCharacters = 60013
    AttributeNameShouldBeLessThan66Characters = 60014
    AttributeShouldBeLessThan66Characters = 60015
    BaseCurrencyCannotDeleted = 60016
    ''' <summary>
    ''' Several codes forbid two units from being the same: 60017 for base and alternate units,
    ''' 60201 for any two units of measure, and 60244 for Unit2 and Unit3.
    ''' </summary>
    BaseUnitAndAlternateUnitCannotHaveSimilarUnits = 60017
    BaseUnitNoLongerExists = 60018
    BasicQuantityCannotBeLeftBlank = 60019
    ''' <summary>
    ''' Basic quantity has a presence code and then a whole number code, so 2.5 matches 60020 and 3
    ''' passes.
    ''' </summary>
    BasicQuantityShouldNotContainDecimalplaces = 60020
    BatchNameCannotBeLeftBlank = 60021
    BatchNameContainsInvalidCharacters = 60022
    BatchNameShouldBeLessThan65Characters = 60023
    ''' <summary>
    ''' Bill credit days may be 0 but not negative. 60027 lets a due date equal the bill date, so a
    ''' bill dated 10 June may fall due on 10 June, while a due date of 9 June matches.
    ''' </summary>
    BillCreditDaysShouldNotBeNegative = 60024
    BillDateMustBeLessThanBookBeginningDate = 60025
    BillDueDateContainsInvalidMonth = 60026
    BillDueDateShouldNotBeLessThanBillDate = 60027
    BillNameContainsInvalidCharacters = 60028
    BillNameShouldBeLessThan120Characters = 60029
    BillNameShouldNotBeLeftBlank = 60030
    BudgetNoLongerExists = 60031
    ClassNameContainsInvalidCharacters = 60032
    ClassNameShouldBeLessThan66Characters = 60033
    ClassNameShouldNotBeLeftBlank = 60034
    ClosingDateShouldBeGreaterThanBooksBeginningDate = 60035
    ''' <summary>
    ''' Commission rate gets one code for each side. -1 matches 60037 and 101 matches 60036, while 0
    ''' and 100 both pass by name.
    ''' </summary>
    CommissionRateCannotBeMoreThan100 = 60036
    CommissionRateCannotBeNegative = 60037
    CompoundUnitOfMeasureCannotBeSavedAsSimpleUnit = 60038
    ''' <summary>
    ''' 60039 uses strict bounds, so by name a ratio of exactly 1 or 10000 matches it, while 2 and
    ''' 9999 pass. A zero value has its own code, 60040.
    ''' </summary>
    ConversionRatioShouldBeGreaterThan1AndLessThan10000 = 60039
    ConversionValueCannotBeZero = 60040
    CostCategoryNoLongerExist = 60041
    CostCategoryNotSpecified = 60042
    CostCentreNoLongerExists = 60043
    CostCentreNotBelongsToCostCategorySpecified = 60044
    CostCentreNotSpecified = 60045
    CurrencyDecimalSymbolNameShouldBeLessThan15Characters = 60046
    CurrencyNoLongerExists = 60047
    ''' <summary>
    ''' 60048 and 60049 are general conditions rather than field checks. 60049 covers a chain that
    ''' leads back to itself, for example group A under B with B under A.
    ''' </summary>
    CurrentlyOpenedByAnotherUser = 60048
    CyclicReference = 60049
    DataExist = 60050
    ''' <summary>
    ''' A blank date reports 60051 before any range code applies. 60053 adds a narrower bound, the
    ''' financial year, inside the wider range named below.
    ''' </summary>
    DateCannotBeLeftBlank = 60051
    ''' <summary>
    ''' The date range is spelled with underscores because a Visual Basic identifier cannot contain
    ''' spaces or hyphens. The name is the only place the range appears in this enum.
    ''' </summary>
    DateMustBeBetween1_Jan_1950And2_Jan_2099 = 60052
    DateShouldBeWithinFinancialYear = 60053
    ''' <summary>
    ''' The two decimal place codes are linked. 60055 keeps decimal places between 0 and 4, and
    ''' 60054 keeps the places for amounts in words at or below that setting, so 2 places with 3 for
    ''' words matches 60054.
    ''' </summary>
    DecimalplacesForPrintingAmountsInWordsShouldBeLessThanOrEqualToDecimalplaces = 60054
    DecimalPlacesShouldBeBetween0And4 = 60055
    DefaultCreditPeriodMustBeLessThan10000Days = 60056
    DefaultLedgerListIsNotAllowed = 60057
    ''' <summary>
    ''' Only a zero denominator matches this code by name. A negative denominator passes it.
    ''' </summary>
    DenominatorCannotBeZero = 60058
    DepreciationOpeningBalanceShouldNotBeNegative = 60059
    DepreciationRateForIncomeTaxActShouldBeBetween0And100 = 60060
    DepreciationRateShouldBeBetween0And100 = 60061
    DescriptionShouldBeLessThan51Characters = 60062
    DiscountMustBeGreaterThanOrEqualToZero = 60063
    ''' <summary>
    ''' Each Duplicate code names its own uniqueness scope. 60069 is the same group and 60070 is the
    ''' same group with the same budget cost centre, so an entry can match one and not the other.
    ''' </summary>
    DuplicateAliasName = 60064
    DuplicateBillName = 60065
    DuplicateCostcentreAllocation = 60066
    DuplicateDateRange = 60067
    DuplicateEntrySameCostCentre = 60068
    DuplicateEntrySameGroup = 60069
    DuplicateEntrySameGroupAndSameBudgetCostcentre = 60070
    DuplicateEntrySameLedger = 60071
    DuplicateEntrySameLedgerAndSameBudgetCostcentre = 60072
    DuplicateFormalName = 60073
    DuplicateName = 60074
    DuplicateNameInSameAttribute = 60075
    DuplicatePartNumber = 60076
    DuplicatePartNumberAliasName = 60077
    ''' <summary>
    ''' 60078 and the transaction code SerialNoAlreadyExists = 10042 name the same clash under two
    ''' numbers, so a test for one value does not catch the other.
    ''' </summary>
    DuplicateSerialNumber = 60078
    DuplicateVoucherType = 60079
    EitherRevenueOrNonRevenueMustBeChecked = 60080
    ''' <summary>
    ''' 60081 is strict: a start quantity of 10 with an end quantity of 10 matches it.
    ''' </summary>
    EndQuantityMustBeGreaterThanStartQuantity = 60081
    ''' <summary>
    ''' 60082 and 60083 treat the same pair of dates with different strictness. By name, an expiry
    ''' date equal to the manufacturing date matches only 60083. The purchase code 10066 compares
    ''' the expiry date with the voucher date instead.
    ''' </summary>
    ExpiryDateNeverBeLessThanManufacturingDate = 60082
    ExpiryDateShouldAlwaysExceedManufacturingDate = 60083
    ExpiryDateShouldNotBeLeftBlank = 60084
    ''' <summary>
    ''' Each Feature code from 60085 to 60091 names one company option. A master of that kind is
    ''' refused because the option is off, not because its fields are invalid.
    ''' </summary>
    FeatureForBudgetIsNotSelectedInThisCompany = 60085
    FeatureForCostCategoryIsNotSelectedInThisCompany = 60086
    FeatureForCostCentreIsNotSelectedInThisCompany = 60087
    FeatureForCurrencyIsNotSelectedInThisCompany = 60088
    FeatureForGodownIsNotSelectedInThisCompany = 60089
    FeatureForScenarioIsNotSelectedInThisCompany = 60090
    FeatureForStockCategoryIsNotSelectedInThisCompany = 60091
    FirstUnitNoLongerExists = 60092
    FirstUnitShouldBeSpecified = 60093
    FormalNameAlreadyExists = 60094
    FormalNameCannotBeLeftBlank = 60095
    FormalNameContainsInvalidCharacters = 60096
    FormalNameShouldBeLessThan66Characters = 60097
    GodownIsNotSpecified = 60098
    GodownNoLongerExists = 60099
    ''' <summary>
    ''' The list codes restrict what may be chosen as a group, default ledger or additional ledger.
    ''' 60119 to 60122 each name the company option that rules a ledger list out. 60125 and 60126
    ''' cap the count at one, so choosing two ledgers matches them.
    ''' </summary>
    GroupListIsNotAllowed = 60100
    GroupListIsNotAllowedWhenInterestAccountingIsChecked = 60101
    InterestApplicableToDateMustBeGreaterThanOrEqualToFromDate = 60102
    InterestRateShouldNotBeLeftBlank = 60103
    InvalidAdditionalLedgerSelected = 60104
    InvalidBillDueDate = 60105
    InvalidCostCentreForJobCosting = 60106
    InvalidDateRange = 60107
    InvalidDefaultLedgerForPurchase = 60108
    InvalidDefaultLedgerForSales = 60109
    InvalidDefaultLedgerSelected = 60110
    InvalidGroupSelected = 60111
    ''' <summary>
    ''' InValidTaxClassification and InValidTDS_TCS_LowerRate are declared with a capital V, while
    ''' InvalidVoucherType is not. ToString returns each casing exactly as declared.
    ''' </summary>
    InValidTaxClassification = 60112
    InValidTDS_TCS_LowerRate = 60113
    InvalidVATTaxClassForPurchase = 60114
    InvalidVATTaxClassForSales = 60115
    InvalidVATTaxClassIsSelected = 60116
    InvalidVoucherType = 60117
    LedgerListIsNotAllowed = 60118
    LedgerListIsNotAllowedWhenAllowMulticurrencyIsOFF = 60119
    LedgerListIsNotAllowedWhenInterestAccountingIsChecked = 60120
    LedgerListIsNotAllowedWhenUseClassForFOREXAdjustmentIsNotChecked = 60121
    LedgerListIsNotAllowedWhenUseClassForVATAdjustmentIsChecked = 60122
    LedgerNoLongerExists = 60123
    ManufacturingDateShouldNotBeLeftBlank = 60124
    MaximumNumberOfDefaultLedgerAllowedIsONE = 60125
    MaximumNumberOfLedgerAllowedIsONE = 60126
    ''' <summary>
    ''' 60127 to 60130 compare names with aliases. A name equal to its own alias matches 60128, and
    ''' a name equal to another record's alias matches 60127.
    ''' </summary>
    NameAlreadyExistAsAliasName = 60127
    NameAndAliasShouldBeDifferent = 60128
    NameAndSymbolCannotBeSame = 60129
    NameAndUserAbbreviationCannotBeSame = 60130
    NameCannotBeLeftBlank = 60131
    NameContainsInvalidCharacters = 60132
    NameShouldBeLessThan66Characters = 60133
    ''' <summary>
    ''' No member has 60134. The accounting sequence jumps from 60133 on the line above to 60135
    ''' here.
    ''' </summary>
    OneOfExpensesIncomeOrAmountMustBeNonZERO = 60135
    OpeningBalanceAsPerITActShouldNotBeNegative = 60136
    ParentNoLongerExists = 60137
    ''' <summary>
    ''' 60138 to 60144 check stock item name, part number and part number alias against each other,
    ''' with one code for each pair. A part number equal to an item name matches 60144, and one
    ''' equal to an alias matches 60143.
    ''' </summary>
    PartNumberAliasNameAlreadyExistAsStockItemName = 60138
    PartNumberAliasNameAlreadyExistsAsPartNumber = 60139
    PartNumberAliasNameCannotBeLeftBlank = 60140
    PartNumberAliasNameContainsInvalidCharacters = 60141
    PartNumberAliasNameShouldBeLessThan66Characters = 60142
    PartNumberAlreadyExistsAsAliasName = 60143
    PartNumberAlreadyExistsAsItemName = 60144
    ''' <summary>
    ''' These percentage codes separate an exact total from a range. 60145 to 60147 and 60149 need
    ''' exactly 100, while 60148 needs 0 to 100, so 95 passes 60148 and matches 60147. The Total
    ''' codes 60190 to 60195 split the same idea into must be 100 and must not exceed 100.
    ''' </summary>
    PercentageOfPurchaseShouldBe100 = 60145
    PercentageOfSalesShouldBe100 = 60146
    PercentageShouldBe100 = 60147
    PercentageShouldBeBetween0And100 = 60148
    PercentageOfDefaultLedgerShouldBe100 = 60149
    PermissionDenied = 60150
    ''' <summary>
    ''' Prefix, restarting number and suffix dates each get two codes, one for the first day of the
    ''' month and one for the financial year. The 15th of a month inside the year matches only the
    ''' first day code.
    ''' </summary>
    PrefixDateMustBe1stDayOfMonth = 60151
    PrefixDateShouldBeWithinFinancialYear = 60152
    PrefixParticularContainsInvalidCharacters = 60153
    PrefixParticularsShouldBeLessThan30Characters = 60154
    PriceLevelIsNotSpecified = 60155
    PriceLevelNoLongerExists = 60156
    ''' <summary>
    ''' 60157 rejects only zero, so a negative quantity passes it by name. 60158 rejects both zero
    ''' and negative rates.
    ''' </summary>
    QuantityMustBeNonZERO = 60157
    RateMustBeGreaterThanZero = 60158
    RestartingNumberDateMustBe1stDayOfMonth = 60159
    RestartingNumberDateShouldBeWithinFinancialYear = 60160
    ''' <summary>
    ''' 60161 to 60163 forbid two item allocations that share a batch, a godown, or both. Two rows
    ''' in one godown with different batches match 60163 but not 60162.
    ''' </summary>
    SameBatchNameCannotHaveMoreThenOneItemAllocation = 60161
    SameGodownAndBatchNameCannotHaveMoreThenOneItemAllocation = 60162
    SameGodownCannotHaveMoreThenOneItemAllocation = 60163
    SameNameAndAliasName = 60164
    SameVoucherTypeNameAndAbbreviation = 60165
    ScenarioNoLongerExists = 60166
    SecondUnitNoLongerExists = 60167
    SecondUnitShouldBeSpecified = 60168
    ''' <summary>
    ''' With 5 units allocated, 6 serial numbers match 60169, and 5 or fewer pass. Transaction code
    ''' 10045 makes the same comparison against the actual quantity.
    ''' </summary>
    SerialNumberCountIsGreaterThanQuantityAllocated = 60169
    SimpleUnitOfMeasureCannotBeCreateWithADifferentConversionRate = 60170
    ''' <summary>
    ''' Only a starting date after the ending date matches 60171, so equal dates pass. Compare the
    ''' strict rules 60081 and 40107.
    ''' </summary>
    StartingDateShouldNotBeGreaterThanEndingDate = 60171
    StockCategoryNoLongerExists = 60172
    StockGroupNoLongerExists = 60173
    StockItemIsNotSpecified = 60174
    StockItemNoLongerExists = 60175
    SuffixDateMustBe1stDayOfMonth = 60176
    SuffixDateShouldBeWithinFinancialYear = 60177
    SuffixParticularContainsInvalidCharacters = 60178
    SuffixParticularsShouldBeLessThan30Characters = 60179
    ''' <summary>
    ''' Symbols have two length limits: 60183 allows a symbol name of up to 200 characters, and
    ''' 60184 allows a symbol of up to 65.
    ''' </summary>
    SymbolCannotBeLeftBlank = 60180
    SymbolContainsInvalidCharacters = 60181
    SymbolNameAndFormalNameShouldBeDifferent = 60182
    SymbolNameShouldBeLessThan201Characters = 60183
    SymbolShouldBeLessThan66Characters = 60184
    ''' <summary>
    ''' 60185 and 60186 are not field checks. One refuses removal of a system record, and the other
    ''' names inconsistent stored data.
    ''' </summary>
    SystemDefinedCannotBeDeleted = 60185
    SystemErrorInDataExists = 60186
    ''' <summary>
    ''' Cost category allocations must total 100 percent, so three shares of 33 percent, totalling
    ''' 99, match 60187.
    ''' </summary>
    TotalAllocationForCostCategoryIsNot100Percentage = 60187
    ''' <summary>
    ''' 60188 and 60189 are the amount pair for opening values, and 60196 and 60197 the quantity
    ''' pair. With an opening value of 1000, allocations totalling 1200 match both 60188 and 60189,
    ''' while 800 matches only 60188.
    ''' </summary>
    TotalAmountMustEqualToOpeningValue = 60188
    TotalAmountShouldNotExceedOpeningValue = 60189
    TotalPercentageOfPurchaseShouldBe100 = 60190

    ''' <summary>
    ''' A blank line separates this member from the one above, but the numbering runs on from 60190
    ''' to 60191.
    ''' </summary>
    TotalPercentageOfPurchaseShouldNotExceed100 = 60191
    TotalPercentageOfSalesShouldBe100 = 60192
    TotalPercentageOfSalesShouldNotExceed100 = 60193
    TotalPercentOfDefaultLedgersShouldBe100 = 60194
    TotalPercentOfDefaultLedgersShouldNotExceed100 = 60195
    TotalQuantityMustBeEqualToOpeningBalance = 60196
    TotalQuantityShouldNotExceedOpeningBalance = 60197
    ''' <summary>
    ''' 60198 to 60200 restrict which unit may be used: a simple unit, a unit on the standard rate,
    ''' or a unit matching the base or additional unit.
    ''' </summary>
    UnitOfMeasureMustBeSimpleUnit = 60198
    UnitOfMeasureMustBeSpecifiedInStandardRate = 60199
    UnitOfMeasureMustMatchWithBaseUnitOrAdditionalUnit = 60200
    UnitOfMeasuresCannotBeSame = 60201
    ''' <summary>
    ''' Abbreviations follow the one-over length rule, so 60203 and 60208 allow at most 14
    ''' characters. 60130 and 60165 forbid an abbreviation equal to its name.
    ''' </summary>
    UserAbbreviationCannotBeLeftBlank = 60202
    UserAbbreviationShouldBeLessThan15characters = 60203
    ''' <summary>
    ''' 60204 and 60205 each name the company options whose absence rules out a voucher class in a
    ''' journal or a stock journal.
    ''' </summary>
    VoucherClassIsNoAllowedInJournalWhenAllowMultiCurrencyAndVATAreNotSelected = 60204
    VoucherClassIsNoAllowedInStockJournalWhenOnlyOneGodownAndJobCostingIsNotSelected = 60205
    VoucherClassMustHaveADefaultLedger = 60206
    VoucherTypeAbbreviationCannotBeLeftBlank = 60207
    VoucherTypeAbbreviationShouldBeLessThan15Characters = 60208
    VoucherTypeNoLongerExists = 60209
    ''' <summary>
    ''' The five permission codes split PermissionDenied = 60150 by action: create, delete, modify,
    ''' print and view. A test from 60210 to 60214 catches all five, but not 60150 or the SBA
    ''' AccessDenied = 50.
    ''' </summary>
    YouHaveNoPermissionToCreate = 60210
    YouHaveNoPermissionToDelete = 60211
    YouHaveNoPermissionToModify = 60212
    YouHaveNoPermissionToPrint = 60213
    YouHaveNoPermissionToView = 60214
    ''' <summary>
    ''' From here on, members are appended with the next value rather than placed alphabetically.
    ''' 60216 and 60217 separate an empty list of duty types from a blank entry in the list.
    ''' </summary>
    ExciseTariffClassificationCannotBeLeftBlank = 60215
    AtleastOneExciseTypeOfDutyToBeSpecified = 60216
    ExciseTypeOfDutyCannotBeLeftBlank = 60217
    DuplicateExciseTypeOfDuty = 60218
    ExciseRateOfDutyMustBeNonZero = 60219
    ''' <summary>
    ''' 60231 to 60234 bar the current name, symbol, formal name or voucher class name, with one
    ''' code for each field.
    ''' </summary>
    StartingNumberExceedMaximumLimit = 60220
    LedgerIsNotSpecified = 60221
    DecimalplacesAreNotAllowedInOpeningQuantity = 60222
    WarrantyPeriodCannotBeNegative = 60223
    WarrantyNoLongerExists = 60224
    StockItemWithUnitOfMeasurementIsNotAllowed = 60225
    StockItemWithoutUnitOfMeasurementIsNotAllowed = 60226
    PartNumberContainsInvalidCharacters = 60227
    PartNumberShouldBeLessThan66Characters = 60228
    DuplicateDisplayOrder = 60229
    ValidationMaskShouldBeLessThan66Characters = 60230
    CurrentNameIsNotAllowed = 60231
    CurrentSymbolIsNotAllowed = 60232
    CurrentFormalNameIsNotAllowed = 60233
    CurrentVoucherClassNameIsNotAllowed = 60234

    ''' <summary>
    ''' 60235 to 60241 require values above zero. Only 60240 also caps the value at 100, so a
    ''' discount rate of 100 passes and 100.5 matches.
    ''' </summary>
    GrossWeightShouldBeGreaterThanZero = 60235
    NettWeightShouldBeGreaterThanZero = 60236
    OnlyPartyLedgerIsAllowed = 60237
    WarrantyPeriodShouldBeGreaterThanZero = 60238
    FreeQuantityShouldBeGreaterThanZero = 60239
    RateOfDiscountShouldBeGreaterThanZeroAndLessThanOrEqualTo100 = 60240
    DiscountSchemeShouldSpecifyAtleastOneDetail = 60241
    ''' <summary>
    ''' These codes cover the second and third units. 60244 keeps the two units apart, and 60251 and
    ''' 60252 keep their opening balances from going negative.
    ''' </summary>
    Unit2NoLongerExists = 60242
    Unit3NoLongerExists = 60243
    Unit2AndUnit3CannotBeSame = 60244
    ''' <summary>
    ''' Only a to date earlier than the from date matches 60245, so both dates may be the same day.
    ''' </summary>
    ApplicableToDateCannotBeLessThanApplicableFromDate = 60245
    OnlySalesLedgerIsAllowed = 60246
    DuplicateEntrySameStockItemAndSameBudgetCostcentre = 60247
    DuplicateEntrySameStockItem = 60248
    OnlyTaxLedgerIsAllowed = 60249
    OnlyIndirectIncomeOrExpencesLedgerIsAllowed = 60250

    OpeningBalanceAsPerUnit2ShouldNotBeNegative = 60251
    OpeningBalanceAsPerUnit3ShouldNotBeNegative = 60252

    ManufacturerNoLongerExists = 60253
    BrandNoLongerExists = 60254

    TemplateFileForPrintingIsNotFound = 60255

    ProjectNoLongerExists = 60256
    ''' <summary>
    ''' By name, the projected date and the end date may each equal the start date. Only an earlier
    ''' date matches 60257 or 60258.
    ''' </summary>
    ProjectProjectedDateNeverBeLessThanStartDate = 60257
    ProjectEndDateNeverBeLessThanStartDate = 60258

    InvalidDateOfBirth = 60259
    InvalidAnniversaryDate = 60260

    ' New Excise Fields
    ExciseMfgChapterSubHeadingShouldBe8Characters = 60261
    ''' <summary>
    ''' The excise master codes set exact lengths rather than maxima: 8 characters for the chapter
    ''' sub heading and 15 for ECCNO. Both a 7 and a 9 character value match 60261. 60262 bounds the
    ''' abatement between 0 and 100.
    ''' </summary>
    ExciseMfgAbetmentShouldBeBetween0And100 = 60262
    ExciseECCNOShouldBe15Charaters = 60263
    ExciseDutyTypeNoLongerExists = 60264
    DutyHeadIsNotSpecified = 60265
    ''' <summary>
    ''' 60266 keeps a duty head on only one ledger. By name, 60268 needs the excise opening details
    ''' to add up to the ledger's opening balance, so 400 and 500 against a balance of 1000 match
    ''' it.
    ''' </summary>
    LedgerWithSpecifiedDutyHeadAlreadyExists = 60266
    DuplicateExciseOpeningType = 60267
    ExciseOpeningBalanceDetailsAllocatedAmountShouldBeSameAsLedgerOpeningBalance = 60268

    ''' <summary>
    ''' Machine, routing, sequence and work centre each get a not specified code and a no longer
    ''' exists code. For work centre the no longer exists code comes first, 60276 before 60277, so
    ''' the pairs do not share one offset.
    ''' </summary>
    MachineIsNotSpecified = 60269
    MachineNoLongerExists = 60270
    MachineDetailContainInvalidValue = 60271

    RoutingIsNotSpecified = 60272
    RoutingNoLongerExists = 60273

    SequenceIsNotSpecified = 60274
    SequenceNoLongerExists = 60275

    WorkCenterNoLongerExists = 60276
    WorkCenterIsNotSpecified = 60277

    ''' <summary>
    ''' The shift codes name invalid values without stating any bound in their names.
    ''' </summary>
    InvalidNumberOfShifts = 60278
    InvalidHoursPerShift = 60279
    InvalidShiftStartTime = 60280

    ''' <summary>
    ''' Each dimension must be above zero, so 0 matches 60281, 60282 or 60283.
    ''' </summary>
    HeightShouldBeGreaterThanZero = 60281
    WidthShouldBeGreaterThanZero = 60282
    LengthShouldBeGreaterThanZero = 60283

#End Region

#Region "Transaction Cases"

    ''' <summary>
    ''' Transaction codes use 10001 to 10071. They are declared after the higher accounting codes,
    ''' which works because each member's value is explicit. The next free transaction number is
    ''' 10072.
    ''' </summary>
    VoucherTotalsDoNotMatch = 10001
    ''' <summary>
    ''' Most transaction codes fall into three kinds: a missing allocation, an allocation whose
    ''' amount does not match, and a failed save. A missing billwise allocation reports 10002, while
    ''' a mismatched one reports 10003.
    ''' </summary>
    NoBillwiseAllocation = 10002
    BillwiseAllocationAmountDoesNotMatch = 10003
    InventoryAllocationAmountDoesNotMatch = 10004
    NoCostCentreAllocation = 10005
    CostCentreAllocationAmountDoesNotMatch = 10006
    ''' <summary>
    ''' 10007 and 10058 are the debit and credit sides of the same cash or bank rule. Their values
    ''' are far apart because 10058 is declared after the block that ends at 10055.
    ''' </summary>
    NoCashOrBankAccountDebited = 10007
    LedgerNameNotFound = 10008
    ''' <summary>
    ''' 10009 sets the minimum at two ledgers, so an entry with one ledger matches it. Journal
    ''' entries have a parallel rule, 1637, in the SBA codes.
    ''' </summary>
    AtleastTwoLedgersShouldExistInAnEntry = 10009
    InvalidLedger = 10010
    LedgerNameCannotBeBlank = 10011
    OrderNumberCannotBeLeftBlank = 10012
    GodownDoesNotAllowStorage = 10013
    AccountingAllocationAmountDoesNotMatch = 10014
    AdditionalDetailAmountDoesNotMatch = 10015
    BatchAllocationAmountDoesNotMatch = 10016
    CategoryNameCannotBeLeftBlank = 10017
    CostCentreCannotBeLeftBlank = 10018
    DeleteFailed = 10019
    DocumentNameAlreadyExists = 10020
    EffectiveDateCannotBeLeftBlank = 10021
    ''' <summary>
    ''' 10022 to 10034 each name one part of a voucher save, and 10034 names the voucher itself.
    ''' Later save codes take 10052, 10053, 10069 and 10070 instead of following on from 10034.
    ''' </summary>
    FailedToSaveAccountingAllocation = 10022
    FailedToSaveAdditionalDetail = 10023
    FailedToSaveBatchAllocation = 10024
    FailedToSaveBillWiseAllocation = 10025
    FailedToSaveCostCategoryAllocation = 10026
    FailedToSaveCostCentreAllocation = 10027
    FailedToSaveInterestAllocation = 10028
    FailedToSaveInventoryAllocation = 10029
    FailedToSaveInvoiceDeliveryNote = 10030
    FailedToSaveInvoiceOrderList = 10031
    FailedToSaveSerialNumber = 10032
    FailedToSaveTaxBillAllocation = 10033
    FailedToSaveVoucher = 10034
    GodownNameCannotBeLeftBlank = 10035
    ''' <summary>
    ''' 10036 and 10037 are opposite rules. Quantity 2 at rate 50 with amount 0 matches 10036. Rate
    ''' 0 with amount 100, or with a discount, matches 10037.
    ''' </summary>
    IfQuantityAndRateExistsThenAmountCannotBeZero = 10036
    IfRateIsZeroThenAmountAndDiscountShouldAlsoBeZero = 10037
    InvalidTransaction = 10038
    LedgerNameDoesNotExists = 10039
    NoInventoryAllocation = 10040
    OrderDateCannotBeLeftBlank = 10041
    SerialNoAlreadyExists = 10042
    ShippingDateCannotBeLeftBlank = 10043
    TaxBillAllocationAmountDoesNotMatch = 10044
    TotalCountOfSerialNoCannotBeGreaterThanActualQuantity = 10045
    VoucherDateCannotBeLeftBlank = 10046
    ''' <summary>
    ''' A blank voucher date reports 10046. A date before the cut off date reports 10047, and a date
    ''' outside the financial year reports 10063.
    ''' </summary>
    VoucherDateCannotBeLessThanCutOffDate = 10047
    VoucherTypeNotSpecified = 10048
    BillWiseDetailDoesNotExist = 10049
    TaxBillAllocationNotFound = 10050
    VoucherDoesNotExists = 10051
    FailedToSaveExciseAllocation = 10052
    FailedToSaveExciseDutyAllocation = 10053
    SupplierNameCannotBeLeftBlank = 10054
    NoExciseDutyAllocation = 10055

    ''' <summary>
    ''' BillNameAlreadyExists = 10056 and the accounting DuplicateBillName = 60065 name the same
    ''' clash under two numbers.
    ''' </summary>
    BillNameAlreadyExists = 10056
    AllocationQuantityNotMatchWithQuantityUtilized = 10057
    NoCashOrBankAccountCredited = 10058

    NoExciseAllocation = 10059
    NoBatchAllocation = 10060

#Region "PurchaseEnhancement"
    ''' <summary>
    ''' Two purchase codes compare item dates with the voucher date. An expiry date may equal it,
    ''' but a manufacturing date must be strictly earlier, so a manufacturing date equal to the
    ''' voucher date matches 10067.
    ''' </summary>
    MfgCostCannotBeNegative = 10061
    CurrencyDoesNotMatch = 10062
    VoucherDateMustBeWithinFinancialYear = 10063
    PaymentInformationDoesNotExist = 10064
    VoucherIsInComplete = 10065
    ExpiryDateMustBeGreaterThanOrEqualToVoucherDate = 10066
    ManufacturingDateMustbeLessThanVoucherDate = 10067

#End Region
    ''' <summary>
    ''' 10068 sits between regions and continues the same sequence that 10069 to 10071 follow.
    ''' </summary>
    PLARGSlNoCannotBeLeftBlank = 10068

#Region "JobWork"
    FailedToSaveCommissionSalesVouchersAllocation = 10069
#End Region

    FailedToSaveAttributeDetails = 10070
    NoAttributeDetails = 10071

#End Region

#Region "SBA Cases"
    ''' <summary>
    ''' SBA members are listed alphabetically, not by value, so neighbouring lines have unrelated
    ''' numbers. A member added here must carry an explicit value. Without one, Visual Basic gives
    ''' it the previous member's value plus one. For example, after AccountNameEmpty = 1501 it would
    ''' get 1502, the same value as ContractLineMustBelongToContract. Visual Basic allows two
    ''' members with the same value. Converting that number back to a name then yields only one of
    ''' them, so keep values unique.
    ''' </summary>
    AccessDeletedObject = 280
    ''' <summary>
    ''' Apart from the markers, the only SBA values above 45000 are NotYetImplemented and the report
    ''' codes from 55001. Every other SBA code, 50 included, lies in the error window from 1 to
    ''' 45000.
    ''' </summary>
    AccessDenied = 50
    AccountHasTransactions = 2154
    ''' <summary>
    ''' 1501 is the first value after BeginValidationErrors. The validation codes run from here up
    ''' to UnknownValidationError, but the alphabetical order spreads them across the SBA list.
    ''' </summary>
    AccountNameEmpty = 1501
    AccountNumberMustBeSpecified = 1605
    AccountOrTaxCodeMustBeActive = 1548
    AccountOrTaxCodeMustBeSpecified = 1547
    AccountSinceCannotAcceptFutureDate = 1577
    AccountsPayableFinancialAccountSetIncorrectly = 1701
    AccountsReceivableFinancialAccountSetIncorrectly = 1700
    AccountTypeMustBeBankAccount = 1606
    AccountTypeMustBeCreditCard = 1601
    AccountTypeMustBeCustomer = 1582
    AccountTypeMustBeCustomerOrVendor = 1576
    AccountTypeMustBeEmployee = 1596
    AccountTypeMustBeInventoryItemAccount = 1614
    AccountTypeMustBeKitItemAccount = 1612
    AccountTypeMustBeVendor = 1578
    ActiveBankAccountOrUndepositedFundsMustBeSpecified = 1536
    AddressTypeInvalid = 72
    AdjustedQtyAndAdjustedValueMustHaveSameSign = 1659
    AlreadyExistOnInvoice = 2164
    AmountCannotBeNegative = 1660
    AmountCannotBeZero = 1795
    AmountDueMustBeLessThanOrEqualToPaymentsCreditsDiscounts = 1780
    APartialReconciationAlreadyExistsSaveFailed = 2271
    ''' <summary>
    ''' The driver and add-in codes occupy 32111 to 32125, covering loading, registration,
    ''' execution, add-in hooks and factory lookup.
    ''' </summary>
    AssemblyCannotBeRegistered = 32112
    BackupMustBeInLocalMachine = 4030
    BankMustBeSpecified = 1603
    BankNameMustBeNonEmpty = 1604
    ''' <summary>
    ''' Statement matching codes form two separate blocks, 802 to 808 and 2266 to 2275. Only the
    ''' second lies in the validation window, so a test for matching errors needs both ranges.
    ''' </summary>
    BankOrStatementTransactionAlreadyMatched = 806
    ''' <summary>
    ''' This is a boundary marker, not an error. The base entity and schema generation codes sit
    ''' just above it, from 21 to 36. Because it shares the numeric space with real codes, a range
    ''' test must treat 20 itself as the start and not as a reportable case.
    ''' </summary>
    BaseEntityErrorStart = 20
    ''' <summary>
    ''' Within 21 to 36, the MoreThanOne validation SQL codes are 31 to 33 and 36. Codes 34 and 35
    ''' sit between them, so that set is not one contiguous range.
    ''' </summary>
    BaseEntityNoPrimaryKeyField = 21
    ''' <summary>
    ''' This marks the lower bound of the validation window, which ends at EndValidationErrors =
    ''' 2999. The window is a numeric range, not a category. Database creation and sort failures
    ''' (1801 to 1824), FailedToObtainLockResource = 1204 and UniqueIndexViolation = 2601 also fall
    ''' inside it.
    ''' </summary>
    BeginValidationErrors = 1500
    ''' <summary>
    ''' The future date codes 1577, 1597 and 1598 accept today or earlier, so a birth date of
    ''' tomorrow matches 1597.
    ''' </summary>
    BirthDateCannotAcceptFutureDate = 1597
    CannotAssignEntityToEntityOfDifferentType = 28
    CannotChangeCustomerWhenDocumentCreatedFromSalesOrder = 1574
    CannotChangeCustomerWhenDocumentCreatedFromSalesQuote = 1587
    CannotChangeFinancialAccountForExpenseLineWhenLineLinkExists = 1619
    CannotChangeIsSoldOrIsPurchased = 1640
    CannotChangeSavedDocumentLineType = 91
    CannotChangeTaxCodeForItemOrKitLineWhenLineLinkExists = 1621
    CannotChangeTaxCodeForTaxLineWhenLineLinkExists = 1620
    CannotChangeTaxFinancialAccount = 1713
    CannotChangeVendorWhenDocumentCreatedFromPurchaseOrder = 1569
    CannotConvertItemReceiptToVendorCreditMemo = 1091
    ''' <summary>
    ''' The quote conversion codes group by target: 1050, 1051 and 1054 for quote to invoice, 1070,
    ''' 1071 and 1074 for quote to order, and 2320 and 2321 for a quote already converted. Only the
    ''' last pair lies in the validation window.
    ''' </summary>
    CannotConvertOneSalesQuoteToMoreThanOneSalesInvoices = 1790
    CannotConvertQuoteToInvoiceAlreadyConverted = 2321
    CannotConvertQuoteToInvoiceSuspendedCustomer = 1051
    CannotConvertQuoteToOrderAlreadyConverted = 2320
    CannotConvertQuoteToOrderSuspendedCustomer = 1071
    CannotConvertRejectedSalesQuote = 1054
    CannotConvertRejectedSalesQuoteToOrder = 1074
    CannotConvertUnsavedQuoteToInvoice = 1050
    CannotConvertUnsavedQuoteToOrder = 1070
    CannotConvertUnsavedSalesInvoiceToCustomerCreditMemo = 1080
    CannotCreateCreditMemo = 4050
    CannotCreateInvoiceWithNewTimeSlip = 2160
    CannotCreateMoreThanOneLineForFinancialChargeSalesInvoice = 1772
    CannotCreateSalesQuoteForSuspendedCustomer = 1564
    CannotCreateSchemaWhenEntityAttributeIsAbsent = 24
    CannotCreateSchemaWhenEnumAttributeIsAbsent = 27
    CannotCreateStoredProcedureFromBaseEntity = 23
    ''' <summary>
    ''' This code opens the system financial account block at 30000. The delete and deactivate codes
    ''' for system financial accounts, 1531 and 1661, lie outside that block.
    ''' </summary>
    CannotCreateSystemFinancialAccount = 30000
    CannotDeactivateSystemFinancialAccount = 1661
    CannotDeleteDocumentLineWhenDownStreamLineExists = 1699
    ''' <summary>
    ''' Codes 240 to 267 mix parameter checks, company and document lookups and object state checks.
    ''' 245 and 266 both concern an object that is new.
    ''' </summary>
    CannotDeleteNewObject = 245
    CannotDeletePostedTransactionalDocument = 1213
    CannotDeleteSystemFinancialAccount = 1531
    CannotDuplicateCustomerPaymentLineDestinationTransactionID = 1722
    CannotEditASalesQuoteWithJobAccountWhenSalesInvoiceCreatedFromIt = 1798
    CannotEditFiscalYearWithClosingAdjustmentJournalEntry = 1712
    CannotEditInvalidEntity = 1793
    CannotEditInventoryItem = 1658
    CannotEditTransactionDocumentLine = 1623
    CannotEditUnusedPaymentLine = 1622
    CannotEditVoidedDocument = 1792
    CannotFindDocumentBasedOnID = 3519
    ''' <summary>
    ''' 233 and 515 name the same kind of failure. Converting the server number 515 to ErrorCases
    ''' with CType yields only the Violation member.
    ''' </summary>
    CannotInsertNullsInColumn = 233
    ''' <summary>
    ''' 515 is the number SQL Server itself reports when a NULL is inserted into a column that does
    ''' not allow it. Changing this value breaks that correspondence.
    ''' </summary>
    CannotInsertNullsInColumnViolation = 515
    CannotInvoiceMoreThan100Percent = 1657
    CannotInvokeMethodForSqlExecution = 30
    CannotInvokePropertyForSqlExecution = 29
    CannotMatchDifferentAmountOrType = 808
    CannotModifyExistingHistoryLog = 180
    CannotPostOpeningBalanceToInactiveAccount = 2150
    CannotPostOpeningBalanceToSuspendedAccount = 2152
    CannotProcessOnUnsavedCompany = 371
    CannotProcessOnUnsavedObject = 370
    CannotProgressInvoiceWithoutJob = 1632
    CannotPurchaseItemWithNoPurchaseFinancialAccount = 1641
    CannotQueryMasterDatabase = 1450
    CannotReuseDiscardedMatchedStatementTransaction = 807
    CannotSaveCreditMemoForSuspendedCustomer = 1771
    CannotSaveDocumentWithNoLine = 92
    CannotSavePurchaseOrderForSuspendedVendor = 1568
    CannotSaveSalesInvoiceForSuspendedCustomer = 1561
    CannotSaveSalesOrderForSuspendedCustomer = 1566
    CannotSaveVendorBillWithSuspendedVendor = 1591
    CannotSaveVoidedDocument = 1633
    CannotSellItemWithNoSalesFinancialAccount = 1642
    CannotSettleAgainstInvalidOrVoidedDocument = 2113
    CannotSettleCustomerRefundAgainstDocumentFromDifferentCustomer = 2114
    CannotSettleTransactionWithAmountExceedingTheOriginalAmountOfTheTransaction = 2200
    CannotUpdateAnItemReceipt = 1090
    CannotUpdateCashVendorBill = 1093
    CannotUpdateCheckWhenPaymentDocumentIsNotSaved = 1210
    CannotUpdateEmployeeBill = 1212
    CannotUpdateInventoryAdjustment = 170
    CannotUpdateSalesInvoice = 1081
    CannotUpdateVendorBill = 1092
    CannotUseSuspendedCustomer = 360
    CashBackAccountCannotBeARAPInventoryAsset = 1610
    CashBackAccountCannotBeUndepositedFunds = 1697
    CashBackAccountIsDepositAccount = 1711
    CashBackCannotBeNegative = 1673
    CashBackCannotExceedAmountDeposited = 1667
    ''' <summary>
    ''' The NotWithinAcceptableRange codes 1676 to 1688, except 1678, name a range without giving
    ''' its bounds. Those bounds are not held in this enum.
    ''' </summary>
    CashDiscountDaysNotWithinAcceptableRange = 1682
    CashDiscountNotWithinAcceptableRange = 1687
    CheckNumberAlreadyExists = 1652
    CheckNumberMustBeUnique = 1211
    ChecksAreOnlySupportedByBank = 1756
    CogsFinancialAccountMustBeCogsAccountType = 1616
    CompanyAlreadyExists = 252
    CompanyDoesNotExist = 253
    CompanyIDAlreadyExists = 248
    CompanyIDInvalid = 249
    CompanyNotSampleCompany = 1754
    CompanyStartDateCannotBeAfterFirstCompanyPostingDate = 1692
    CompanyStartDateMustBeWithinFirstFiscalYear = 1691
    ''' <summary>
    ''' 1791, like DBApplicationLockFailed = 1794, names a concurrency or lock failure but sits
    ''' inside the validation window, so a range test cannot separate it from input checks.
    ''' </summary>
    ConcurrencyCheckFailed = 1791
    ConnectionIsNotPresent = 12
    ContactNameMustBeSpecified = 1625
    ContractLineMustBelongToContract = 1502
    ContractLineQuantityAndSubTotalCannotHaveDifferentSign = 2115
    ContractPaymentMethodCheckMustHaveCheck = 2169
    ContractTotalCannotBeNegative = 2168
    ''' <summary>
    ''' The database open codes 921 to 926 and 941 to 945, and the upgrade codes 950 to 952, lie in
    ''' the error window below the validation window.
    ''' </summary>
    ConvertingDatabaseVersion = 944
    CountNonBusinessDaysNotWithinAcceptableRange = 1686
    CreateCreditAdjustmentSheetWithNoCustomer = 602
    CreateDatabaseAllocationSpaceOnDisk = 1805
    CreateDatabaseFailed = 1813
    CreateDatabaseFailedFilesNotCreated = 1802
    CreateDatabaseFailedForCollation = 1806
    CreateDatabaseFailedForSpace = 1803
    ''' <summary>
    ''' The online banking codes mostly use even numbers from 32002 to 32054, with the odd values
    ''' 32007, 32017 and 32041 between them. The other numbers in that stretch have no member.
    ''' </summary>
    CreateOfxImplementorFailed = 32000
    CredentialOwnerMustBeSet = 32092
    CreditAdjustmentSheetInvalid = 601
    CreditAmountToUseInvalid = 600
    CreditAndDebitMustBeNonNegative = 1546
    ''' <summary>
    ''' The sign-in and Passport codes fill 3500 to 3520 with no gaps. Together with
    ''' DocumentDoesNotExistInView = 3000, they lie above the validation window.
    ''' </summary>
    CreditCardOnlineSettledVoidError = 3500
    CreditLimitCannotBeNegative = 1595
    CurrencyMustBeActive = 2106
    CustomerAndJobMustMatch = 2163
    CustomerBalanceExceedsTheCreditLimit = 2201
    CustomerIsMandatoryForInvoice = 2161
    CustomerPaymentAmountMustBeNonNegative = 1779
    CustomerPaymentDiscountCannotBeNegative = 2308
    CustomerPaymentOnInvoiceAmountIsZero = 1112
    CustomerPaymentsAmountIsZero = 1110
    ''' <summary>
    ''' Zero customer payments get three codes: 1110 for a zero payment, 1112 for zero applied to an
    ''' invoice, and 2312 for zero with no lines. Only 2312 lies in the validation window.
    ''' </summary>
    CustomerPaymentsAmountIsZeroAndNoLines = 2312
    CustomerPaymentsExceedAmount = 2310
    CustomerPaymentWriteOffCannotBeNegative = 2306
    CustomerWithOutstandingBalanceCannotBeInactive = 1648
    DatabaseAlreadyExists = 1801
    DatabaseBeingRecovered = 922
    DatabaseBeingUpgraded = 951
    DatabaseCannotBeOpened = 945
    DatabaseCannotBeOpenedNewerVersion = 943
    DatabaseCannotBeOpenedOffLine = 942
    DatabaseCannotBeOpenedOldVersion = 941
    DatabaseInRestrictedMode = 923
    DatabaseInSuspectState = 926
    DatabaseInTransition = 952
    DatabaseNotRecoveredYet = 921
    DatabaseOpenWithSingleUseAllowed = 924
    DatabaseUpgradeFailure = 950
    ''' <summary>
    ''' 43 to 57 group server access, user and lock problems, with the user codes at 46 to 49.
    ''' </summary>
    DataIsTooLongCannotBeSaved = 45
    DateTimeLessThanMinimumSqlDateTime = 701
    DateTimeNotWithinAcceptableRange = 1676
    DBApplicationLockFailed = 1794
    DBGenerationFailed = 901
    DBGenerationInvalidRole = 903
    DBGenerationNotSystemFinancialAccount = 905
    DBGenerationRoleRepeated = 904
    DBGenerationStringLengthZero = 902
    ''' <summary>
    ''' Lock failures have no single range: 53 and 54 here, FailedToObtainLockResource = 1204,
    ''' DBApplicationLockFailed = 1794 and FailedToObtainExclusiveLock = 1807.
    ''' </summary>
    DBLockFailed = 53
    DBUnlockFailed = 54
    DBVersionNotSupportedByUpgrader = 4012
    ''' <summary>
    ''' 1774 and SumOfPostingsIsNotZero = 1550 describe the same balance from two sides. Debits of
    ''' 500 against credits of 450 leave postings summing to 50, which matches both.
    ''' </summary>
    DebitsMustEqualCredits = 1774
    DecimalNotWithinAcceptableRange = 1677
    DefaultAnnualInterestRateNotWithinAcceptableRange = 1685
    DefaultDaysToPayNotWithinAcceptableRange = 1684
    DefaultNonTaxableItemTaxGroupNotFound = 190
    DefaultSalesTaxGroupNotFound = 191
    DefaultWithdrawalDaysNotWithinAcceptableRange = 1683
    DeleteInvalidAccountFailed = 4102
    DeleteInvalidBankCreditCardReconciliation = 4104
    DeleteInvalidDocumentFailed = 4101
    DeleteInvalidSupportingTableFailed = 4103
    DestinationDocumentIDmustBeAnOriginalDestinationDocumentID = 1716
    DestinationTransactionIDCannotBeNull = 2216
    DestinationTransactionIDmustBeAnOriginalDestinationTransactionID = 1717
    DifferentJobOnJobLineLink = 1723
    DiscountMustEqualSumOfLineDiscounts = 1777
    DiscountNegativeError = 1554
    DiscountOutOfRange = 505
    DiscountPlusCreditsExceedsDueAmount = 2187
    DiskDoesNotExist = 1804
    DisplayNumberAlreadyExists = 1635
    DisplayNumberReqdForFinancialAccounts = 1575
    DocumentCannotBeVoided = 2108
    DocumentCannotHaveMultipleChecks = 1751
    DocumentDisplayNumberEmpty = 1525
    DocumentDoesNotExistInView = 3000
    DocumentInvalid = 254
    DocumentMustContainAtLeastOneLine = 1773
    DocumentTypeMustBeCashEmployeeBill = 1535
    DocumentTypeMustBeCustomerPayment = 1543
    DocumentTypeMustBeCustomerRefund = 2109
    DocumentTypeMustBeDeposit = 1528
    DocumentTypeMustBeVendorBillOrItemReceipt = 1533
    DocumentTypeMustBeVendorPayment = 1537
    DocumentTypesAreNotConsistentOnDocumentLineAndHeader = 1649
    DocumentWillGenerateNegativeInventory = 2219
    DownstreamDocumentLineMoreThanQuantityOnUpstreamDocumentLines = 2203
    DriverCannotBeLoaded = 32111
    DriverExecutionFailed = 32113
    DriverFactoryDoesNotExist = 32123
    DriverNeedsStrongName = 32125
    DriverRegistrationFactoryDoesNotExist = 32122
    DueDateCannotBeEarlierThanFinancialDate = 1644
    DueDaysNotWithinAcceptableRange = 1681
    DuplicateKeyInCollection = 251
    DurationInvalid = 2165
    EmailCollectionInvalidParent = 301
    EmailTypeInvalid = 300
    ''' <summary>
    ''' 51 and 52, like GeneralSqlNetworkError = 11, are general failures. Unlike 515, 547 and 2601,
    ''' they do not carry a number that SQL Server itself reports.
    ''' </summary>
    EncounteredTSqlError = 51
    ''' <summary>
    ''' This is the upper marker for the SBA codes. It is one above the highest report code,
    ''' ReportFilterSequenceSeedExceeded = 55208. The accounting (60001 and up) and central excise
    ''' (70001 and up) codes lie above it, so a range test against this marker does not include
    ''' them.
    ''' </summary>
    EndOfErrorCases = 55209
    ''' <summary>
    ''' This is the upper bound of the validation window. UnknownValidationError = 2998 is the last
    ''' value inside it.
    ''' </summary>
    EndValidationErrors = 2999
    EntityCacheNotInitialized = 1674
    ErrorAccessingCredentials = 3516
    ''' <summary>
    ''' This is the upper bound of the error window that starts at ErrorCasesErrorStart = 1. Both
    ''' the transaction codes (10001 to 10071) and the payroll codes (40001 to 40127) lie inside
    ''' this window.
    ''' </summary>
    ErrorCasesErrorEnd = 45000
    ''' <summary>
    ''' This is the lower bound of the error window. No reportable member has the value 1. The
    ''' lowest real codes start at LogOnFailed = 2.
    ''' </summary>
    ErrorCasesErrorStart = 1
    ''' <summary>
    ''' This is the upper bound of the warning window that begins at ErrorCasesWarningStart = 50001.
    ''' The values between 54999 and EndOfErrorCases = 55209 belong to neither window. That gap
    ''' holds NotYetImplemented = 55000 and the report codes 55001 to 55208.
    ''' </summary>
    ErrorCasesWarningEnd = 54999
    ''' <summary>
    ''' This is the lower bound of the warning window. It sits 5001 above ErrorCasesErrorEnd =
    ''' 45000, so values from 45001 to 50000 fall in neither window. Apart from the two markers, no
    ''' member in this enum has a value between 50001 and 54999.
    ''' </summary>
    ErrorCasesWarningStart = 50001
    ''' <summary>
    ''' Number sequence codes are 702, 703, 706 and 707, with the display number codes 704 and 705
    ''' between them. 706 names a seed that has passed its limit, while 707 names a sequence that
    ''' has passed its maximum.
    ''' </summary>
    ErrorCreatingNumberSequence = 702
    ErrorInsertingPostingRecord = 1552
    ErrorInsertingTransactionRecord = 1551
    ErrorOpeningFile = 567
    ErrorRetrievingDisplayNumber = 704
    ErrorSettingDisplayNumber = 705
    ErrorWritingAuditTrace = 566
    ExchangeRateMustBeGreaterThanZero = 2104
    ExpenseAccountTypeInvalid = 2184
    ExpenseLineCannotReferToCashAccount = 1753
    ExpenseLineFinancialAccountTypeCannotBeUndepositedFunds = 1796
    FailedToAddBillPayment = 32100
    ''' <summary>
    ''' The database backup, restore and upgrade failures occupy 4001 to 4020 and 4030 to 4032.
    ''' Single user and multi user mode failures and the delete-invalid cleanups occupy 4100 to
    ''' 4105.
    ''' </summary>
    FailedToAddDumpDeviceToDB = 4001
    FailedToAlterTableInSourceDB = 4003
    FailedToBackupDB = 4002
    FailedToCleanUpOldVersionTables = 4007
    FailedToCleanUpSchemaInSourceDB = 4004
    FailedToConnect = 3518
    ''' <summary>
    ''' 32200 is the highest value among the online, driver and credential codes. It stands alone
    ''' after FailedToAddBillPayment = 32100.
    ''' </summary>
    FailedToCreateLog = 32200
    FailedToCreateNewSchemaOnExistingDB = 4006
    ''' <summary>
    ''' Every value from 2 to 15 is assigned: the log on codes, then the SQL command, adapter,
    ''' assembly and database codes.
    ''' </summary>
    FailedToCreateSqlCommand = 5
    FailedToCreateSqlDataAdapter = 6
    FailedToDecryptOnlineAccountID = 32094
    FailedToDropMembersForSBARoles = 4015
    FailedToExecuteSelectOnChild = 7
    FailedToExecuteStoredProcedure = 8
    FailedToLoadAssembly = 14
    FailedToLoadExistingSBARoles = 4013
    FailedToLoadSchemaGenerationSqlScripts = 4009
    FailedToLogAttemptedOperation = 32060
    FailedToObtainExclusiveLock = 1807
    ''' <summary>
    ''' 1204 is inside the validation window (1500 to 2999 does not include it, but it is below
    ''' BeginValidationErrors). It belongs with the lock failures, not with the validation codes.
    ''' </summary>
    FailedToObtainLockResource = 1204
    FailedToRelinkUserWithSBARoles = 4014
    FailedToRemoveTemporaryScriptsUsedInDBUpgrade = 4010
    FailedToRestoreSourceVersionDB = 4008
    FailedToRetrieveCredentials = 32090
    FailedToSetDBCollation = 4016
    FailedToSetResetSingleUserMode = 4011
    FailedToUpdateFinancialData = 32095
    FailedToUpgradeDB = 4020
    FailedToUpgradeReportingSprocs = 1824
    FaxCollectionInvalidParent = 320
    FeatureLockTableRecordInsertFailed = 900
    FileNameContainsInvalidCharacters = 55
    ''' <summary>
    ''' Cash documents get a required code and a not valid code for their financial account, for
    ''' example 1557 and 1559 for a cash sales invoice, and 1540 and 1541 for a cash customer credit
    ''' memo.
    ''' </summary>
    FinancialAccountCannotBeNullForCashBills = 1555
    FinancialAccountIsAssociatedWithTaxVendor = 1730
    FinancialAccountIsNotValidForCashVendorCreditMemo = 1589
    FinancialAccountMustBeSpecifiedForCashCustomerCreditMemo = 1540
    FinancialAccountMustBeSpecifiedForCashSalesInvoice = 1557
    FinancialAccountMustBeSpecifiedForCashVendorCreditMemo = 1590
    FinancialAccountNotValidForCashCustomerCreditMemo = 1541
    FinancialAccountNotValidForCashPurchaseBill = 1556
    FinancialAccountNotValidForCashSalesInvoice = 1559
    FinancialAccountNotValidForCustomerPayment = 1593
    FinancialAccountNotValidForExpenseLine = 2186
    FinancialAccountNotValidForVendorPayment = 1594
    FinancialAccountReqdForExpenseLine = 1511
    FinancialAccountReqdForFinancialChargeLine = 1523
    FinancialAccountTypeInvalid = 2185
    FinancialAccountTypeMismatch = 1651
    FinancialAccountTypeMustBeCash = 1607
    FinancialAccountTypeMustBeCurrentLiability = 1602
    FinancialDateCannotPrecedeFirstPostingDate = 2102
    FinancialDateMustBeInExistingFiscalYear = 2110
    FirstFiscalYearStartDateCannotBeAfterFirstCompanyPostingDate = 1693
    FirstValidPostingDateCannotBeBeforeCompanyStartDate = 1702
    ''' <summary>
    ''' The fiscal year codes keep years in sequence. 1628 makes each year start right after the
    ''' previous one, 1629 lets only the earliest open year close, 1631 lets only the latest closed
    ''' year reopen, and 1695 lets only the last year be deleted. With three open years, closing the
    ''' middle one matches 1629.
    ''' </summary>
    FiscalYearCannotBeModified = 1627
    FiscalYearDoesNotExist = 1630
    FiscalYearIsAlreadyClosed = 1656
    FiscalYearIsAlreadyOpen = 1655
    FiscalYearRequired = 1646
    FiscalYearShouldStartImmediatelyAfterPreviousYear = 1628
    FiscalYearWithPostingsCannotBeDeleted = 1696
    GeneralError = 3501
    GeneralSqlNetworkError = 11
    GeneralSqlServerDatabaseError = 52
    GraceDaysNotWithinAcceptableRange = 1680
    ''' <summary>
    ''' By name, exactly 24 hours passes 1775. NumberAbove24 = 502 states the same bound among the
    ''' general number codes 500 to 508.
    ''' </summary>
    HoursPerDayCannotExceed24 = 1775
    ImportBadSchema = 33002
    ImportDupExists = 33003
    ImportError = 33001
    ImportVersionMismatch = 33000
    IncomeAccountTypeInvalid = 2183
    IncompatibleAssemblyVersion = 13
    IncompatibleDatabase = 10
    IncorrectInventoryAdjustmentAccount = 1662
    InputObjectIsNull = 267
    InstanceAlreadyLoggedOn = 101
    IntegerNotWithinAcceptableRange = 1679
    InvalidAccountType = 1588
    InvalidAccountTypeForNonKitItemAccount = 1571
    InvalidBackupFile = 4032
    ''' <summary>
    ''' The system financial account codes are grouped at 30000 to 30004. They appear in
    ''' alphabetical order across this list, not consecutively.
    ''' </summary>
    InvalidBankTransferAttempted = 30004
    InvalidByteParameter = 261
    InvalidCredentials = 3506
    InvalidDatabase = 9
    InvalidDatabaseDbUpgradeDidNotComplete = 15
    InvalidDataRowForThisView = 262
    InvalidDate_TimeIsNonZero = 375
    InvalidDefaultPayBankAccount = 1705
    InvalidDocument = 2170
    InvalidDocumentType = 1538
    InvalidDocumentTypeToSettleAgainstCustomerRefund = 2112
    InvalidDriverRegistration = 32121
    InvalidEnumParameter = 241
    InvalidFinanceChargeAccount = 1706
    InvalidFiscalYearLength = 1626
    InvalidForeignKeyValue = 243
    InvalidFormatForSchemaGenerationScript = 4005
    InvalidInstance = 100
    InvalidItemAccountType = 1611
    InvalidNumericParameter = 244
    InvalidObjectFetchRequest = 264
    InvalidParameter = 240
    InvalidParentLineType = 1506
    InvalidParentLineTypeForKitContractLine = 1522
    InvalidPercentageCompleteValue = 1609
    InvalidPrimaryKeyValueInDataRow = 263
    InvalidPrimaryKeyValueInView = 260
    InvalidSignInName = 3507
    InvalidStringParamter = 246
    InvalidTaxRateSpecified = 1638
    ''' <summary>
    ''' 916 names a user but sits among the database codes from 900 to 952. Its capital V is kept in
    ''' the ToString text.
    ''' </summary>
    InValidUser = 916
    InvalidVendorPaymentAmount = 2188
    InventoryAssetAccountCannotBePendingItemReceipts = 1664
    InventoryAssetFinancialAccountMandatory = 162
    InventoryCogsFinancialAccountMandatory = 161
    InventoryPropertyCannotBeModified = 163
    InventoryValueAdjustmentResultsInNegativeQuantity = 1669
    IsBillableNotForSalesDocs = 1503
    IsPrintedInvalidAssignment = 1452
    ''' <summary>
    ''' The IsSold and IsPurchased codes set overlapping rules: 1570 rejects both false, 1663 needs
    ''' both true, and 1714 and 1715 each need one of them true. By name, an item with both flags
    ''' false matches all four.
    ''' </summary>
    IsPurchasedMustBeTrue = 1715
    IsSoldAndIsPurchasedCannotBothBeFalse = 1570
    IsSoldAndIsPurchasedShouldBothBeTrue = 1663
    IsSoldMustBeTrue = 1714
    ItemIsMandatoryForInvoice = 2162
    ItemNotFound = 140
    ItemReceiptCannotHaveNonPurchasedServiceItem = 1797
    JobAccountMustBeActive = 1558
    JobCannotBeChangedOnQuote = 1710
    JobCustomerCannotBeChangedAfterUsed = 2181
    JobMustBelongToQuoteCustomer = 1562
    JobMustBeSpecified = 1530
    JobResellAccountIsMissing = 1752
    JobStartDate = 182
    JobTypeCannotBeChangedAfterUsed = 2180
    JournalEntryLineCannotHaveCreditAndDebit = 1545
    ''' <summary>
    ''' 1637 sets two lines as the journal entry minimum, matching transaction code 10009. 1545
    ''' forbids a single line that carries both a credit and a debit.
    ''' </summary>
    JournalEntryMustHaveAtLeastTwoLines = 1637
    JournalEntryWithReferenceNumberAlreadyExists = 1708
    KeyStoreMustBeSet = 32091
    KitItemNotAllowed = 150
    KitItemOnKitContractMustBeActive = 1521
    KitLineTypeNotSupportedByPurchaseLineType = 1518
    KitMemberCannotContainItemThatIsNotSold = 1624
    KitMemberQuantityMustBePositive = 1553
    KitMustHaveAtLeastOneMember = 1639
    ''' <summary>
    ''' 160 rejects only negatives, so zero passes it by name. KitMemberQuantityMustBePositive =
    ''' 1553 also rejects zero.
    ''' </summary>
    KitQuantityLessThanZero = 160
    LastFiscalYearEndDateCannotBeBeforeLastCompanyPostingDate = 1694
    LastReviewDateCannotAcceptFutureDate = 1598
    LineCannotBeBillableForCustomerAccounts = 1549
    LineItemOnItemLineReqd = 1515
    LineItemReqdOnKitContractLine = 1519
    LineQuantityCannotBeZero = 2197
    LineSubtotalIsNotConsistent = 2195
    LineTypeCannotBeChildLineForSummaryLine = 1230
    LineTypeInvalid = 90
    LineTypeNotSupported = 1524
    LogOffFailed = 3
    LogOnFailed = 2
    LogOnRequired = 4
    MaxNumberSequenceExceeded = 707
    ''' <summary>
    ''' The migration codes 20000 to 20003 follow the order of stages: initialization failed, not
    ''' initialized, migration failed, then library failed.
    ''' </summary>
    MigrationFailed = 20002
    MigrationLibraryFailed = 20003
    MigratorInitializationFailed = 20000
    MigratorNotInitialized = 20001
    MissingSiteID = 3517
    MoreThanOneIsPostInsertValidationSqlDefined = 36
    MoreThanOneIsPreDeleteValidationSqlDefined = 33
    MoreThanOneIsPreInsertValidationSqlDefined = 31
    MoreThanOneIsPreUpdateValidationSqlDefined = 32
    MoreThanOneSystemFinancialAccountExists = 30003
    MustSpecifyCompanyLegalName = 1645
    NameAlreadyExists = 1634
    NameMustBeSpecified = 1698
    NegativeFinanceChargeAmount = 1709
    NegativeInventoryNotAllowed = 1643
    NetworkOrLogOnFailure = 94
    NoBillsToPay = 2177
    NoCredentials = 3505
    NoDBAccessFromDeletedEntity = 35
    NonKitItemAccountIsMandatoryForKitMember = 1678
    NonKitItemMustBeActive = 1517
    NonKitItemNotAllowed = 151
    NoTransactionForDocument = 2174
    NotSystemFinancialAccount = 30002
    ''' <summary>
    ''' 55000 lies above ErrorCasesWarningEnd = 54999 and below the report codes. Neither the error
    ''' window nor the warning window includes it.
    ''' </summary>
    NotYetImplemented = 55000
    ''' <summary>
    ''' 370 to 377 are object and tax code state checks. By name, 375 covers a date value that
    ''' carries a time of day.
    ''' </summary>
    NullNotAllowed = 377
    NumberAbove24 = 502
    NumberNegativeNumberNotAllowed = 501
    NumberPercentageAbove100 = 500
    NumberSequenceAlreadyExists = 703
    NumberSequenceSeedExceeded = 706
    NumberTooLarge = 503
    ObjectShouldBeNonNull = 265
    ObjectShouldNotBeNew = 266
    OnHandQuantitySetAllowedOnlyForNewAccounts = 1721
    OnHandValueSetAllowedOnlyForNewAccounts = 1720
    OnlineBankCredentialReturnedFalse = 32034
    OnlineBankingAccountNotBoundToFinancialInstitution = 32018
    OnlineBankingAccountNotOnlineEnabled = 32028
    OnlineBankingAddressLine1Required = 32042
    OnlineBankingBankDoesNotSupportAccountListInfo = 32020
    OnlineBankingCallFailed = 32002
    OnlineBankingCityRequired = 32044
    OnlineBankingConnectionFailed = 32004
    OnlineBankingCreditCardNotSupported = 32024
    OnlineBankingDelegateCannotBeNULL = 32010
    OnlineBankingDoesNotSupportIntraBankTransfer = 32026
    OnlineBankingEmptyCredentials = 32006
    OnlineBankingIntraBankDestinationTransferNotAllowed = 32016
    OnlineBankingIntraBankSourceOrDestinationNotOnlineEnabled = 32012
    OnlineBankingIntraBankSourceTransferNotAllowed = 32014
    OnlineBankingIntraBankTransferInsufficientFund = 32017
    OnlineBankingNegativeAmountNotAllowed = 32022
    OnlineBankingPayeeAccountNumberRequired = 32041
    OnlineBankingPayeeListIDRequired = 32052
    OnlineBankingPayeeNameRequired = 32040
    OnlineBankingPaymentFailed = 32054
    OnlineBankingPhoneRequired = 32050
    OnlineBankingPostalCodeRequired = 32048
    OnlineBankingSourceOrDestinationAccountCannotBeNULL = 32008
    OnlineBankingStatementInvalidFromDate = 32032
    OnlineBankingStatementTransactionDownloadNotSupported = 32030
    OnlineBankingStateRequired = 32046
    OnlineBankingWrongCredentials = 32007
    ''' <summary>
    ''' The role codes 1401 to 1403 sit just below the validation window. A user with exactly one
    ''' role passes both 1401 and 1402.
    ''' </summary>
    OnlyASysAdminCanChangeUserRoles = 1403
    OnlyEarliestOpenFiscalYearCanBeClosed = 1629
    OnlyKitItemAllowedOnKitContractLine = 1520
    OnlyLastFiscalYearMayBeDeleted = 1695
    OnlyLatestClosedFiscalYearCanBeOpened = 1631
    OnlyNonKitItemAllowedOnItemLine = 1516
    OnlyOneCustomerVendorAllowedForJournalEntry = 1799
    OnlyOneLevelOfSubAccountsAllowed = 1653
    OpeningItemReceiptExistsInFiscalYearToBeClosed = 1453
    OpenProgressInvoiceQuote = 1650
    OperationNotAllowed = 372
    OriginalDocumentIDCannotBeNull = 1672
    OutOfMemoryException = 1451
    OwnerDocumentLineTypeMustBeConsistent = 1719
    PassportAuthenticationFailed = 3509
    PassportAuthenticationFailedNoStatus = 3511
    PassportAuthenticationFailedNoTicket = 3510
    PassportKidsNotSupported = 3515
    PassportLoginRedirectInvalidUrl = 3513
    PassportLoginRedirNotSupported = 3514
    PassportLoginStatusNotSupported = 3512
    PassportNotRequired = 3504
    PassportUriRegistrationFailed = 3503
    PaymentMethodMustBeActive = 1592
    PaymentMethodNotSupported = 32110
    PaymentsCreditsDiscountsExceedDueAmount = 2189
    PaymentTermDueDaysCannotBeLessThanZero = 376
    ''' <summary>
    ''' The payroll service codes are grouped at 31001 to 31020. They are separate from the payroll
    ''' validation codes, which start at 40001.
    ''' </summary>
    PayrollAcknowledgeGLError = 31008
    ''' <summary>
    ''' 31013 to 31019 have no member, so PayrollCriticalError = 31020 stands apart at the end of
    ''' the payroll service block.
    ''' </summary>
    PayrollClocksNotInSync = 31002
    PayrollCriticalError = 31020
    PayrollGetGLEntriesError = 31007
    PayrollGetNextPayrollDateError = 31004
    PayrollGetPayrunListError = 31006
    PayrollGetSystemTimeError = 31001
    PayrollGLMappingError = 31009
    PayrollInvalidAccountTypeSpecified = 31012
    PayrollProtocolNotSecureError = 31011
    PayrollSendTimesheetDataError = 31005
    PayrollSessionExpired = 31010
    PayrollSynchronizationError = 31003
    PhoneCollectionInvalidParent = 291
    PhoneTypeInvalid = 290
    PostExecutionAddInFailed = 32115
    PostingToAccountNotAllowed = 1666
    PostingToAPWithoutAccountID = 2117
    PostingToARWithoutAccountid = 2116
    PostingToIAWithoutAccountid = 2118
    PostingToTaxWithoutTaxCodeID = 2119
    PostingWithInvalidAccount = 2120
    PostingWithInvalidTaxCode = 2121
    PreExecutionAddInFailed = 32114
    PriceCannotBeNegative = 1647
    PriceLevelCannotBeNegative = 1689
    PriceLevelCannotDecreaseBeyondOneHundred = 1690
    PriceLevelPercentageNotWithinAcceptableRange = 1688
    PrimaryKeyCannotBeReferenceField = 89
    PropertyAvailableOnlyWhenObjectIsNew = 398
    PropertyNotSupported = 400
    PropertySettableOnlyWhenObjectIsNew = 399
    PurchaseFinancialAccountMustBeAssetAccountType = 1615
    PurchaseFinancialAccountReqdWhenIsPurchasedIsSet = 1572
    PurchaseOrderInvalidVendor = 310
    PurchaseTaxGroupMustBeActive = 1585
    PurchaseTaxGroupMustExist = 1579
    QuantityCannotBeSmallerThanAlreadyInvoiced = 508
    ReconciledTransactionListIsEmpty = 2268
    ReconciliationAlreadyExistsForStatementDate = 2275
    RecursiveReferenceToFinancialAccountsNotAllowed = 1599
    ReferBitMapCannotBeCombinedWithOtherAction = 87
    ReferencedDocumentIsVoided = 2220
    ReferRoleOverlapsOtherRoles = 88
    ''' <summary>
    ''' The report codes use 55001 and 55100 to 55104 for definition and saving problems, and 55200
    ''' to 55208 for export and aging problems. The highest, 55208, sets where EndOfErrorCases sits.
    ''' </summary>
    ReportAgingColumnsMoreThanMax = 55207
    ReportAgingIntervalNotGreaterThanZero = 55204
    ReportAgingThroughNotGreaterThanZero = 55205
    ReportCannotSaveReportTooBig = 55102
    ReportExcelComException = 55200
    ReportExcelNotInstalled = 55201
    ReportExcelTooManyColumns = 55202
    ReportExcelTooManyRows = 55203
    ReportFilterSequenceSeedExceeded = 55208
    ReportGeneralException = 55206
    ReportInvalidDateRange = 55001
    ReportInvalidSavedReport = 55101
    ReportTypeActivationError = 55100
    RestoreMustBeInLocalMachine = 4031
    ''' <summary>
    ''' 81 to 86 map one to one onto create, read, update, delete, execute and refer, so subtracting
    ''' 80 gives the action's position. 87 and 88 cover refer combined with other actions or roles.
    ''' </summary>
    RoleBitMapNotForCreate = 81
    RoleBitMapNotForDelete = 84
    RoleBitMapNotForExecute = 85
    RoleBitMapNotForRead = 82
    RoleBitMapNotForRefer = 86
    RoleBitMapNotForUpdate = 83
    SalesFinancialAccountReqdWhenIsSoldIsSet = 1573
    SalesFlowContractLineClassError = 1504
    SalesFlowContractLineJobError = 1505
    SalesInvoiceLineClassMustMatchDocumentClass = 1636
    SalesOrderNotInitialized = 130
    SalesTaxFinancialAccountOrPurchaseTaxFinancialAccountMustBeSpecified = 1581
    SalesTaxGroupMustBeActive = 1586
    SalesTaxGroupMustExist = 1583
    SaveFailed = 250
    SchemaGeneratorNewMemberAddedToEnumList = 34
    SetMultiUserModeFailed = 4105
    SetNonEditableProperty = 242
    SetSingleUserModeFailed = 4100
    SettlementAmountCannotBeNegative = 2214
    SettlementDocumentMustHaveTransaction = 2111
    SignInCancelled = 3508
    SortFailedOutofSpace = 1820
    SortFailureAbortingSort = 1823
    SortFailureTerminatingSort = 1822
    SortReconciledFailedWithTransactionLog = 1821
    SourceDocumentCannotBeNewOrVoided = 2218
    SourceDocumentForLineIsVoided = 1670
    SourceTransactionIDmustBeAnOriginalDestinationTransactionID = 1718
    SqlServerCannotOpendDatabaseInRequestedLogin = 43
    SQLServerDetectedDeadLock = 57
    SqlServerDoesNotExistOrAccessDenied = 44
    SQLServerIsPaused = 56
    ''' <summary>
    ''' 270 is the only reconciliation save code below the validation window. The partial
    ''' reconciliation save failure is 2271.
    ''' </summary>
    StartAndEndBalanceNotMatchingWithReconciledTransactionsSaveFailed = 270
    StartDateMustBeLessThanEndDate = 1608
    StartingEndingBalanceMissing = 258
    ''' <summary>
    ''' 547 is the number SQL Server reports when a statement conflicts with a constraint. Changing
    ''' this value breaks that correspondence.
    ''' </summary>
    StatementCausedConflicts = 547
    StatementDateIsMissing = 257
    StatementTransactionAlreadyMatched = 805
    StatementTransactionAlreadyMatchedCannotBeMatchedAgain = 2274
    SubTotalAmountCannotBeNegative = 504
    SubTotalCannotBeZero = 1654
    SubtotalMustEqualSumOfLineSubtotals = 1776
    SubtotalNegativeError = 1509
    SummaryLineParentLineError = 1508
    SummaryLineTypeError = 1507
    SummaryLineTypeSalesInvoiceJobError = 1510
    SumOfPostingsIsNotZero = 1550
    SystemFinancialAccountNotPopulated = 30001
    TaxAgenciesMustPostToABalanceAccount = 1707
    TaxAgencyPurchaseFinancialAccountMustBeSpecified = 1729
    TaxAgencySalesFinancialAccountMustBeSpecified = 1728
    TaxCodeAlreadyExists = 373
    TaxCodeIsNew = 374
    TaxCodeOnLineDoesNotBelongToTaxVendor = 2196
    TaxCodeReqdForTaxLineType = 1512
    TaxGroupNameEmpty = 1613
    TaxRateInvalidDate = 2176
    TaxVendorAmountCannotBeNegative = 2190
    TaxVendorPaymentLineAmountCannotExceedHeaderAmount = 2194
    TaxVendorPaymentLinesMustContainTaxCode = 2191
    TaxVendorReqdForTaxCode = 1513
    TaxVendorSuspendedError = 1514
    TempDbCreationFailed = 1814
    ThresholdCannotBeNegative = 1675
    TimeSlipSingleContractLineLink = 3520
    TooManyCompanies = 1703
    TransactionAlreadyMatchedCannotBeMatchedAgain = 2273
    TransactionAlreadyReconciledForTheBank = 2269
    TransactionExistsForThisAccount = 2101
    TransactionExistsForThisDocument = 2100
    TransactionIDInvalid = 256
    TypeIsNotEnumOrNoEnumAttributeOnType = 26
    TypeIsNotFromBaseEntity = 25
    TypeNotSupportedBySDKAddIn = 32124
    UnableToLoadLoginDomains = 3502
    UnableToVoidCashDiscountOrWriteOffApplied = 1671
    UnexpectedDataRowReturnedFromSqlProcedure = 93
    ''' <summary>
    ''' 2601 is the number SQL Server reports for a duplicate key in a unique index. Changing this
    ''' value breaks that correspondence. It also places the member inside the validation window
    ''' (1500 to 2999).
    ''' </summary>
    UniqueIndexViolation = 2601
    UnitPriceCannotBeNegative = 507
    ''' <summary>
    ''' 2998 is one below EndValidationErrors = 2999. A new validation code must fit between 1501
    ''' and 2997 to stay inside the window ahead of this catch-all.
    ''' </summary>
    UnknownValidationError = 2998
    UnmatchedBankCreditCardTransactionDataRowInvalid = 802
    UnmatchedStatementTransactionDataRowInvalid = 803
    UnusedCreditsOnlyValidForNewCustomerPayments = 603
    UpdateOnMatchedStatementTransactionNotAllowed = 2266
    UpStreamDocumentLineLessThanQuantityOnDownStreamDocumentLines = 2202
    UserAlreadyExistsInDatabase = 46
    UserAlreadyHasAccessViaGroup = 48
    UserDoesNotHaveARoleInTheSystem = 1401
    UserDoesNotHavePermissionToPerformTheAction = 47
    UserFieldSuffixInvalid = 2217
    UserHasMoreThanOneRoleInTheSystem = 1402
    UserNameOrGroupNotFound = 49
    UserPreferenceTooBig = 55103
    UserProblemOpeningSavedReport = 55104
    VendorAccountMustNotBeSuspended = 1539
    VendorPaymentDiscountCreditsPaymentExceedsDue = 2192
    VendorPaymentMustEqualSumOfLineAmounts = 1778
    ''' <summary>
    ''' The view codes deny insert, update, delete and read at 2301 to 2304, in that order. The user
    ''' codes 46 to 49 name missing access at the user level.
    ''' </summary>
    ViewDeleteDenied = 2303
    ViewInsertDenied = 2301
    ViewReadDenied = 2304
    ViewUpdateDenied = 2302
    VoidedDocument = 2172
    VoidedTransactionCannotBeMatched = 2272
    VoidedTransactionCannotBeReconciled = 2270
    WrongDeviceForDatabaseCreation = 1811

    ' Central Excise Cases
    RG23AIINoCannotBeZero = 70001
    ''' <summary>
    ''' The central excise codes run from 70001 to 70009 in this part of the list. They are separate
    ''' from the excise codes at 60215 to 60219 and 60261 to 60268 in the accounting region.
    ''' </summary>
    RG23CIINoCannotBeZero = 70002
    ''' <summary>
    ''' RG23A, RG23C, PLA and TR6 numbers each get a zero code and a duplicate code. For RG23 the
    ''' two zero codes come first and the duplicates follow, while PLA and TR6 alternate zero, then
    ''' duplicate.
    ''' </summary>
    DuplicateRG23AIINo = 70003
    DuplicateRG23CIINo = 70004
    ''' <summary>
    ''' By name, a duty take date equal to the voucher date passes, and only an earlier date matches
    ''' 70005.
    ''' </summary>
    DutyTakeDateCannotBeLessThanVoucherDate = 70005
    PLASRNOCannotBeZero = 70006
    DuplicatePLASRNO = 70007
    TR6ChallanNoCannotBeZero = 70008
    DuplicateTR6ChallanNo = 70009
    ''' <summary>
    ''' 700010 to 700012 have one more digit than the codes above. They lie 630001 above 70009 and
    ''' above every marker, EndOfErrorCases included, so a test from 70001 to 70009 does not reach
    ''' them.
    ''' </summary>
    FailedToSaveExciseMfgWastages = 700010
    AdjustedQtyCannotBeGreaterThanAvailableQty = 700011
    NoInputItemsAllocated = 700012

#End Region

End Enum
