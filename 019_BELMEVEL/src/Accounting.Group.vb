''' <summary>
''' Holds the account-group position constants in a module, so callers reach them as
''' Group.ePositonIndex members without creating an instance.
''' </summary>
Public Module Group
    ''' <summary>
    ''' Every member except ProfitLossAccount is a distinct multiple of ten from 10 to 280, so
    ''' sorting by value gives a different order from the declaration order. ProfitLossAccount, at
    ''' -999, sorts below all of them.
    ''' </summary>
    Public Enum ePositonIndex
        ProfitLossAccount = -999
        CurrentAssets = 60
        CurrentLiabilities = 30
        BranchOrDivisions = 70
        CapitalAccount = 10
        DirectExpenses = 260
        DirectIncomes = 250
        FixedAssets = 40
        IndirectExpenses = 280
        IndirectIncomes = 270
        Investments = 50
        LoansLiability = 20
        MiscExpensesASSET = 80
        PurchaseAccounts = 240
        SalesAccounts = 230
        SuspenseAccount = 90
        BankSubs = 220
        Cashinhand = 210
        DepositsAsset = 180
        LoansAdvancesAsset = 190
        StockInHand = 170
        SundryDebtors = 200
        DutiesTaxes = 140
        Provisions = 150 ' tally actually says 160.
        SundryCreditors = 160
        ReservesSurplus = 100
        BankODAccount = 110
        SecuredLoans = 120
        UnsecuredLoans = 130
    End Enum

End Module
