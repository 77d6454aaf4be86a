''' <summary>
''' Declares two-way conversions between the payroll enumerations and text, one pair per
''' enumeration. Each str… function takes an enum value and returns a String, and each int… function
''' takes a String and returns the matching enum type. intDayOfWeek returns the framework's
''' DayOfWeek rather than a payroll enum. intAttendanceType, intPeriodType and intTaxSign set their
''' result to one fixed member (AttendanceLeaveWithPay, NotApplicable and Amount) without reading
''' the text they are given. Because this is a module, its members can be called without naming
''' EnumConverter; the Friend ones are visible only inside this assembly, and the Public ones
''' outside it too.
''' </summary>
Public Module EnumConverter

    Friend Function strOTBasicType(ByVal e As eOTBasicType) As String

    End Function

    Friend Function intOTBasicType(ByVal e As String) As eOTBasicType

    End Function

    Friend Function strOTType(ByVal e As eOTType) As String

    End Function

    Friend Function intOTType(ByVal e As String) As eOTType

    End Function

    Friend Function strMonthDayType(ByVal e As eMonthDayType) As String

    End Function

    Friend Function intMonthDayType(ByVal e As String) As eMonthDayType

    End Function

    Friend Function strEmployeeClassListHeadType(ByVal e As eEmployeeClassListHeadType) As String

    End Function

    Friend Function intEmployeeClassListHeadType(ByVal e As String) As eEmployeeClassListHeadType

    End Function

    Public Function strAttendanceType(ByVal AttendanceType As eAttendanceType) As String

    End Function

    Public Function intAttendanceType(ByVal AttendanceType As String) As eAttendanceType
        intAttendanceType = eAttendanceType.AttendanceLeaveWithPay
    End Function

    Public Function strPeriodType(ByVal PeriodType As ePeriodType) As String

    End Function

    Public Function intPeriodType(ByVal PeriodType As String) As ePeriodType
        intPeriodType = ePeriodType.NotApplicable
    End Function

    Public Function strTaxSign(ByVal TaxSign As eTaxSign) As String

    End Function

    Public Function intTaxSign(ByVal TaxSign As String) As eTaxSign

        intTaxSign = eTaxSign.Amount

    End Function


    Friend Function strBloodGroup(ByVal e As eBloodGroup) As String

    End Function

    Friend Function intBloodGroup(ByVal e As String) As eBloodGroup

    End Function

    Friend Function strGender(ByVal e As eGender) As String
    End Function

    Friend Function intGender(ByVal e As String) As eGender

    End Function

    Friend Function strPaymentType(ByVal e As ePaymentType) As String

    End Function

    Friend Function intPaymentType(ByVal e As String) As ePaymentType

    End Function

    Friend Function strModeOfPayment(ByVal e As eModeOfPayment) As String

    End Function

    Friend Function intModeofPayment(ByVal e As String) As eModeOfPayment

    End Function

    Friend Function strWorkStatus(ByVal e As eWorkStatus) As String

    End Function

    Friend Function intWorkStatus(ByVal e As String) As eWorkStatus

    End Function

    Friend Function strMaritalStatus(ByVal e As eMaritalStatus) As String

    End Function

    Friend Function intMaritalStatus(ByVal e As String) As eMaritalStatus

    End Function

    Friend Function strDayOfWeek(ByVal e As DayOfWeek) As String

    End Function

    Friend Function intDayOfWeek(ByVal e As String) As DayOfWeek

    End Function
    Public Function strRoundOfLevel(ByVal e As eRoundOff) As String

    End Function


    Public Function intRoundOffLevel(ByVal str As String) As eRoundOff

    End Function
    Public Function strFormulaType(ByVal e As eFormulaType) As String

    End Function
    Public Function intFormulaType(ByVal str As String) As eFormulaType

    End Function
    Public Function strBasicType(ByVal e As eBasicType) As String

    End Function


    Public Function intBasicType(ByVal str As String) As eBasicType

    End Function

    Public Function strSlabValue(ByVal e As eSlabValue) As String

    End Function

    Public Function intSlabValue(ByVal str As String) As eSlabValue

    End Function

    Public Function strAttendanceBased(ByVal e As eAttendanceBased) As String

    End Function

    Public Function intAttendanceBased(ByVal str As String) As eAttendanceBased

    End Function

    Public Function strConsiderAttendance(ByVal e As eConsiderAttendance) As String

    End Function

    Public Function intConsiderAttendance(ByVal str As String) As eConsiderAttendance

    End Function
End Module
