''' <summary>Whether a voucher screen enters a new voucher or alters a saved one.</summary>
Public Enum Editmode
    Add
    Edit
End Enum
