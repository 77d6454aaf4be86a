''' <summary>
''' Payment advice options added to IReportOptions: a print date range, an employee class, an
''' employee and a bank ledger, all by ID.
''' </summary>
Public Interface IParamPaymentAdvice

    Inherits BELMEVEL.Payroll.IReportOptions

    Property PrintFrom As Date
    Property PrintTo As Date
    Property EmployeeClassID As Integer
    Property EmployeeID As Integer
    Property BankLedgerID As Integer

    Overloads Sub Reset()
End Interface
