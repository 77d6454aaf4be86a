Namespace Global.BELMEVEL.Common
    ''' <summary>
    ''' How a payroll master form numbers its records (the designers set -1: none).
    ''' Guess: only the "none" value is ever set.
    ''' </summary>
    Public Enum SetNumberType
        None = -1
    End Enum
End Namespace
