''' <summary>
''' Whether a master screen is creating a new record or altering a loaded one.
''' </summary>
Public Enum EnumFormMode
    CreateNewMode
    AlterMode
End Enum
