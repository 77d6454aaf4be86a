''' <summary>
''' Gratuity summary options added to IReportOptions: deactivated employees, employee number, date
''' of birth, and new joinees only.
''' </summary>
Public Interface IParamGratuitySummary
    Inherits BELMEVEL.Payroll.IReportOptions

    Property ShowDeactivatedEmployees As Boolean
    Property ShowEmployeeNumber As Boolean
    Property ShowDateOfBirth As Boolean
    Property ShowNewJoineesOnly As Boolean

    Overloads Sub Reset()


End Interface
