''' <summary>What a dialog's shortcut handler did with a key.</summary>
Public Enum M_ShortCutCall
    M_None
    M_Ok_Click
    M_Cancel_Click
    M_ChangeSelection
End Enum
