''' <summary>
''' The values of one company holiday as the holiday calendar exchanges them with ICompanyHoliday,
''' with the mode of the call ("INSERT", "ALTER", "DELETE") and its error, if any.
''' </summary>
Public Interface ICompanyHolidayView
    Property Mode() As String
    Property ID() As Object
    Property HolidayID() As Object
    Property HolidayDate() As Date
    Property Description() As String
    Property IsPaidHoliday() As Boolean
    Property IsCompanyHoliday() As Integer
    Property TotalDays() As Integer
    Property ModifiedDate() As Date
    Property MsgHolidayDLT() As String
    Property DataSource() As DataTable
    Property ErrorOcurred() As Boolean
    Property ErrorDescription() As String
End Interface
