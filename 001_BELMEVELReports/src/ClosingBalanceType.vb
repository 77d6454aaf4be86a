''' <summary>Which balances a financial year's opening (or closing) balance is asked for.</summary>
Public Enum ClosingBalanceType
    CashBalance
    BankBalance
End Enum
