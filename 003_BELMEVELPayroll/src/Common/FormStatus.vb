Namespace Global.BELMEVEL.Common
    ''' <summary>
    ''' Whether a payroll master form is adding a new record or editing the one it shows.
    ''' </summary>
    Public Enum FormStatus
        Add
        Edit
    End Enum
End Namespace
