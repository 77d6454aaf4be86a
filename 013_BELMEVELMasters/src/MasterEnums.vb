''' <summary>
''' Integer-backed enumerations for master data: budget detail kinds, master categories, Indian
''' states, a TCS section, budget basis, and currency and exchange-rate kinds. Every member has an
''' explicit value starting at 0, so codes stored as integers keep their meaning even if members are
''' reordered. AccountGroup.SetDefault uses the zero members eStateName.Not_Applicable and
''' eTCSSectionNumber.NA as its unset values. eTypeOfCurrencyRate and eTypeOfExchangeRate share the
''' codes 0 to 2, so a cast between them maps standard, selling and buying by number.
''' </summary>
Public Enum eBudgetDetail As Integer
    Ledger = 0
    Group = 1
    StockItem = 2
End Enum

Public Enum eMaster As Integer
    AllMasters = 0
    AllAccountingMasters = 1
    AllInventoryMasters = 2
    Group = 3
    Brand = 4
    Manufacturer = 5
    Warranty = 6
    PriceLevel = 7
    ExciseTypeOfDuty = 8
    Currency = 9
    StockCategory = 10
    StockGroup = 11
    Tender = 12
    UnitOfMeasure = 13
    CostCategory = 14
    CostCentre = 15
    Godown = 16
    CostCentreClass = 17
    Ledger = 18
    StockItem = 19
    ItemAttribute = 20
    Budget = 21
    VoucherType = 22
    Scenario = 23
    ''' <summary>The statutory masters (states, tax classifications, service categories), exported together.</summary>
    State = 24
    TaxClassification = 25
    ServCategory = 26
End Enum

Public Enum eStateName As Integer
    Not_Applicable = 0
    Andaman_Nicobar_Islands = 1
    Andhra_Pradesh = 2
    Arunachal_Pradesh = 3
    Assam = 4
    Bihar = 5
    Chandigarh = 6
    Dadra_Nagar_Haveli = 7
    Daman_Diu = 8
    Delhi = 9
    Goa = 10
    Gujarat = 11
    Haryana = 12
    Himachal_Pradesh = 13
    Jammu_Kashmir = 14
    Karnataka = 15
    Kerala = 16
    Lakshadweep = 17
    Madhya_Pradesh = 18
    Maharashtra = 19
    Manipur = 20
    Meghalaya = 21
    Mizoram = 22
    Nagaland = 23
    Orissa = 24
    Pondicherry = 25
    Punjab = 26
    Rajasthan = 27
    Sikkim = 28
    Tamil_Nadu = 29
    Tripura = 30
    Uttar_Pradesh = 31
    West_Bengal = 32
    Chhatisgarh = 33
    Uttaranchal = 34
    Jharkhand = 35
End Enum

Public Enum eTCSSectionNumber As Integer
    NA = 0
    SN206C = 1
End Enum

Public Enum eTypeOfBudget As Integer
    OnClosingBalance = 0
    OnNettTransactions = 1
End Enum

Public Enum eTypeOfCurrencyRate As Integer
    StandardRate = 0
    SellingRate = 1
    BuyingRate = 2
End Enum

Public Enum eTypeOfExchangeRate As Integer
    StdRate = 0
    SellingRate = 1
    BuyingRate = 2
End Enum
