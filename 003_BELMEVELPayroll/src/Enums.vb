''' <summary>
''' The payroll module's enumerations (used both as Enums.eX and, through the module, as eX).
''' </summary>
Public Module Enums

    ''' <summary>Which payroll gallery a screen shows.</summary>
    Public Enum eGallery
        Masters = -1
        Reports = 0
        DataEntry = 1
    End Enum

    Public Enum eBloodGroup
        NotSpecified
        APositive
        ANegative
        BPositive
        BNegative
        ABPositive
        ABNegative
        OPositive
        ONegative
    End Enum

    Public Enum eGender
        Male
        Female
    End Enum

    Public Enum eMaritalStatus
        [Single]
        Married
        Divorced
        Widowed
    End Enum

    Public Enum eModeOfPayment
        Cash
        Cheque
        BankTransfer
    End Enum

    ''' <summary>Whether a salary is paid (the pay status frmPaymentStatus offers: Pending, Paid); Null means not chosen.</summary>
    Public Enum ePaymentType
        Null
        Pending
        Paid
    End Enum

    Public Enum eWorkStatus
        Working
        Resigned
        Terminated
        Retired
        ''' <summary>Guess: the employee has left the company (the employee master enables the left date for it).</summary>
        Left
    End Enum

    ''' <summary>Whether a head's tax part is a fixed amount or a percentage.</summary>
    Public Enum eTaxSign
        Amount
        Percentage
    End Enum

    Public Enum ePaymentHeadType
        Allowance
        Deduction
    End Enum

    Public Enum eOTType
        NotApplicable
        Hourly
        Daily
    End Enum

    Public Enum eOTBasicType
        FlatRate
        OnBasic
        OnGross
    End Enum

    Public Enum eMonthDayType
        CalendarDays
        FixedDays
        WorkingDays
    End Enum

    Public Enum eEmployeeClassListHeadType
        Allowance
        Deduction
    End Enum

    Public Enum eSortingMethodForPaysheet
        [Default]
        EmployeeCode
        EmployeeName
    End Enum

    Public Enum eSortingMethodForExpatReports
        [Default]
        ExpiryDate
        Name
        EmployeeCode
        Location
    End Enum

    ''' <summary>Whom an attendance mark applies to.</summary>
    Public Enum eMarkType
        Employee
        Group
        Team
    End Enum

    Public Enum eSlabValue
        Amount
        Percentage
    End Enum

    Public Enum eRoundOff
        None
        Nearest
        Upward
        Downward
    End Enum

    Public Enum ePeriodType
        NotApplicable
        Monthly
        Yearly
    End Enum

    Public Enum eFormulaType
        Flat
        Formula
        Slab
    End Enum

    Public Enum eConsiderAttendance
        No
        Yes
    End Enum

    Public Enum eBasicType
        Basic
        Gross
    End Enum

    Public Enum eAttendanceType
        Attendance
        AttendanceLeaveWithPay
        AttendanceLeaveWithoutPay
        Production
    End Enum

    Public Enum eAttendanceBased
        Daily
        Hourly
        Production
    End Enum

    Public Enum eWeeklyOffStartWeek
        First
        Second
        Third
        Fourth
        Fifth
    End Enum

    Public Enum eTimeFormat
        Hours12
        Hours24
    End Enum

    Public Enum eCurrentSubTotal
        Earnings
        Deductions
        Net
    End Enum

    ''' <summary>Registered program features the galleries offer.</summary>
    Public Enum eFeature
        Payroll
    End Enum

    Public Enum eWindowColorScheme
        Masters
        Reports
        Shares
    End Enum

    Public Enum LogEntryType
        Information
        Warning
        [Error]
    End Enum

End Module
