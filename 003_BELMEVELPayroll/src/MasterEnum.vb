''' <summary>
''' The payroll master lists the master-list window can show (PayrollFactory.GetReport). Employee is
''' 0: the window's employee links ask for report 0.
''' </summary>
Public Enum MasterEnum
    Employee = 0
    AttendanceTypes
    Category
    Department
    Designation
    LeaveTypes
    LoanTypes
    Location
    HolidayTypes
    WeeklyOff
    Grade
    AllowanceType
    DeductionsType
End Enum
