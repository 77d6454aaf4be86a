''' <summary>
''' Applies the licence to a company's security engine.
''' </summary>
Public Module Window4
    ''' <summary>
    ''' bLimited (the licence is not unlimited) and the module flags decide what the company may
    ''' use; they are kept in LicensedModules for the screens to check.
    ''' </summary>
    Public Sub InitializeLicence(ByVal engine As CRA4, ByVal bLimited As Boolean, ByVal bAllowTCS As Boolean, ByVal bAllowTDS As Boolean, ByVal bAllowFBT As Boolean)
        LicensedModules.Limited = bLimited
        LicensedModules.AllowTCS = bAllowTCS
        LicensedModules.AllowTDS = bAllowTDS
        LicensedModules.AllowFBT = bAllowFBT
    End Sub

    Public Structure LicenceState
        Public Limited As Boolean
        Public AllowTCS As Boolean
        Public AllowTDS As Boolean
        Public AllowFBT As Boolean
    End Structure

    Public LicensedModules As LicenceState
End Module
