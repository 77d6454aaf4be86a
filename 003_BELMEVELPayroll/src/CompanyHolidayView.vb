''' <summary>
''' The holiday calendar's view of one company holiday (see ICompanyHolidayView).
''' </summary>
Public Class CompanyHolidayView
    Implements ICompanyHolidayView

    Public Property Mode As String Implements ICompanyHolidayView.Mode
    ''' <summary>
    ''' Key of the holiday's date row; Nothing means no record, Load clears it when the row is gone
    ''' and Insert fills it with the new row's key.
    ''' </summary>
    Public Property ID As Object Implements ICompanyHolidayView.ID
    ''' <summary>
    ''' Key of the HolidayMaster row, filled by Load and Insert.
    ''' </summary>
    Public Property HolidayID As Object Implements ICompanyHolidayView.HolidayID
    Public Property HolidayDate As Date Implements ICompanyHolidayView.HolidayDate
    Public Property Description As String Implements ICompanyHolidayView.Description
    Public Property IsPaidHoliday As Boolean Implements ICompanyHolidayView.IsPaidHoliday
    Public Property IsCompanyHoliday As Integer Implements ICompanyHolidayView.IsCompanyHoliday
    Public Property TotalDays As Integer Implements ICompanyHolidayView.TotalDays
    Public Property ModifiedDate As Date Implements ICompanyHolidayView.ModifiedDate
    Public Property MsgHolidayDLT As String Implements ICompanyHolidayView.MsgHolidayDLT
    Public Property DataSource As DataTable Implements ICompanyHolidayView.DataSource
    ''' <summary>
    ''' Set by each CompanyHoliday call: cleared at its start, and on failure set with the
    ''' exception's message.
    ''' </summary>
    Public Property ErrorOcurred As Boolean Implements ICompanyHolidayView.ErrorOcurred
    Public Property ErrorDescription As String Implements ICompanyHolidayView.ErrorDescription
End Class
