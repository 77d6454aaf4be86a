''' <summary>
''' The payroll master lists the master-list window can show (PayrollFactory.GetReport). The
''' window's employee links ask for Employee.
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
