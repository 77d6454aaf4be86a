''' <summary>Whether a screen runs under an activated licence.</summary>
Public Enum ActivationContext
    NotLicensed = 0
    Licensed = 1
End Enum
