Namespace Global.UtilityLibrary

''' <summary>The kinds of master whose last change time is kept (UpdateLastTime).</summary>
Public Enum eControlName
    VoucherType = 1
End Enum

End Namespace
