Namespace Global.LordaDex.Payroll
    ''' <summary>
    ''' One day's attendance detail (in and out time) that can be saved.
    ''' </summary>
    Public Interface IAttendanceDtlNewAccesor
        Sub Save()
    End Interface
End Namespace
