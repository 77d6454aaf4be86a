Namespace Global.LordaDex.Payroll
    ''' <summary>
    ''' Reserved employee IDs that mark attendance for many employees at once. Guess: negative, so
    ''' no real employee ID equals them.
    ''' </summary>
    Public Enum eEmp
        allEmployee = -1
        wholeTeam = -2
    End Enum
End Namespace
