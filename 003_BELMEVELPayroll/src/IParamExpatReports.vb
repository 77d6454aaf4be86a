''' <summary>
''' Expat report options added to IReportOptions: whether all or deactivated employees show, the
''' email and number columns, the sort order, and the day window for expiry, with Reset.
''' </summary>
Public Interface IParamExpatReports

    Inherits BELMEVEL.Payroll.IReportOptions

    Property ShowAllEmployees As Boolean
    Property ShowExpiryInDays As Boolean
    Property ShowDeactivatedEmployees As Boolean
    Property ShowEmployeeEmailID As Boolean
    Property SortingMethod As Enums.eSortingMethodForExpatReports
    Property ShowEmployeeNumber As Boolean
    Property ExpiryInNextnDays As Integer

    Sub Reset()

End Interface
