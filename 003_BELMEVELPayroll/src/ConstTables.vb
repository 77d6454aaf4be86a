''' <summary>Names of the payroll tables the attendance queries read.</summary>
Public Module ConstTables
    Public Const Employee As String = "EmployeeMaster"
    ''' <summary>Guess: the daily attendance table (D_Attendance_Daily).</summary>
    Public Const Attendance As String = "D_Attendance_Daily"
End Module
