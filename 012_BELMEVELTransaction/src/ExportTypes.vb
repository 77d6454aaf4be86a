''' <summary>
''' Enumerations that choose what to export: either one kind of master record or a master group, and
''' which voucher entries to include.
''' </summary>
Public Enum eTypeOfMasterToExport As Integer
    AllAccountingMasters = 0
    AllInventoryMasters = 1
    AllMasters = 2
    Brand = 3
    Budget = 4
    CostCategory = 5
    CostCentre = 6
    CostCentreClass = 7
    Currency = 8
    ExciseTypeOfDuty = 9
    Godown = 10
    Group = 11
    ItemAttribute = 12
    Ledger = 13
    MachineDefinition = 14
    Manufacturer = 15
    PriceLevel = 16
    Project = 17
    ProjectStatus = 18
    Routing = 19
    Scenario = 20
    Sequence = 21
    StockCategory = 22
    StockGroup = 23
    StockItem = 24
    Tender = 25
    TypeOfItem = 26
    UnitOfMeasure = 27
    VoucherTypes = 28
    Warranty = 29
    WorkCenter = 30
End Enum

''' <summary>
''' Each value is set explicitly, with negative values for AccountingEntriesOnly and AllVouchers.
''' Stored or passed integers therefore keep their meaning if members are reordered.
''' </summary>
Public Enum eTypeOfVoucherToExport As Integer
    AccountingEntriesOnly = -2
    AllVouchers = -1
    InventoryEntriesOnly = 0
End Enum
