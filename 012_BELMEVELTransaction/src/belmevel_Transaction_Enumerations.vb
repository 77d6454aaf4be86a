''' <summary>Enumerations of the voucher screens.</summary>
Public Class belmevel_Transaction_Enumerations
    ''' <summary>The state a voucher screen is in.</summary>
    Public Enum ENUM_STATE
        NEW_ENTRY
        EDIT
        CANCEL
    End Enum
End Class
