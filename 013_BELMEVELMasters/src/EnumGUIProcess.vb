''' <summary>The processes a screen carries out, as the screens name themselves for security.</summary>
Public Enum EnumGUIProcess
    EquipmentSequence = 1
End Enum
