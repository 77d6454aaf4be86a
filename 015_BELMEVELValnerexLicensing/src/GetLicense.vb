''' <summary>Keys of the licence values in LicenseParam.data.</summary>
Public Enum GetLicense
    SERIAL_NUMBER
    LICENSE_MESSAGE
    USERS_ALLOWED
End Enum
