''' <summary>
''' Business layer of the company holiday calendar: each call reads or writes through the view it is
''' given, and leaves ErrorOcurred/ErrorDescription on that view when it fails.
''' </summary>
Public Interface ICompanyHoliday
    ''' <summary>Fills v with the holiday v.ID/v.HolidayID names (description, paid flag, days); v.ID
    ''' stays Nothing when there is none.</summary>
    Sub Load(ByVal v As ICompanyHolidayView)
    ''' <summary>Puts every holiday row (ID, HolidayMasterID, HolidayDate, Description,
    ''' ISCompanyHoliday, IsPaidHoliday) into v.DataSource.</summary>
    Sub LoadCollection(ByVal v As ICompanyHolidayView)
    Sub Insert(ByVal v As ICompanyHolidayView)
    Sub Delete(ByVal v As ICompanyHolidayView)
End Interface
