''' <summary>
''' What the installed licence allows ("Y"/"N" flags): unlimited use and the TCS, TDS and FBT
''' modules. Nothing is allowed until a licence says so.
''' </summary>
Public Class LicenseInfo
    Public UnLimited As String = "N"
    Public AllowTCS As String = "N"
    Public AllowTDS As String = "N"
    Public AllowFBT As String = "N"
End Class
