''' <summary>
''' The utility menu entries whose security decides whether their screens may be used.
''' </summary>
Public Enum SubMenu
    Import
    Export
End Enum
