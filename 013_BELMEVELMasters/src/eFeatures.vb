''' <summary>
''' The masters' features (kinds of master) the shared routines are told to work on.
''' </summary>
Public Enum eFeatures
    efLedger
End Enum
