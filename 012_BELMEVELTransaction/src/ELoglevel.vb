''' <summary>The level of a message written to the program's log.</summary>
Public Enum ELoglevel
    LDEBUG
    LINFO
End Enum
