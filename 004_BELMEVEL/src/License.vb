Option Strict On

Imports Xheo.Licensing

''' <summary>
''' LicenseManager uses the provider named in this attribute when it validates BELMEVELLicense.
''' </summary>
<System.ComponentModel.LicenseProvider(GetType(ExtendedLicenseProvider))> _
Friend Class BELMEVELLicense
    Implements IDisposable

    Public Sub New()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class

Public Class License

#Region " Enumerations Euipped with Names "

    ''' <summary>
    ''' Members take the values 0 to 11 in declaration order, so Free is 0 and DeluxeGhanaMultiUser
    ''' is 11. Inserting or reordering members changes the number of every later one.
    ''' </summary>
    ''' <summary>Whether the licence allows cost allocation (and batch-wise details) on vouchers.</summary>
    Public Property CostAllocation As Boolean

    Public Enum eLicenseType
        Free
        Standard
        Deluxe
        DeluxeMultiUser
        DeluxeNepal
        DeluxeNepalMultiUser
        DeluxeUAE
        DeluxeUAEMultiUser
        DeluxeBangladesh
        DeluxeBangladeshMultiUser
        DeluxeGhana
        DeluxeGhanaMultiUser
    End Enum

#End Region

#Region " Constants Attached with Names "

    ''' <summary>
    ''' Shared across the process and Nothing until assigned.
    ''' </summary>
    Public Shared XHEOLicense As ExtendedLicense

#End Region

#Region " Methods "

    ''' <summary>The base currency of the company in use (its currency symbol).</summary>
    Public Shared ReadOnly Property BaseCurrency() As String
        Get
            Return gCompany.CurrencySymbol
        End Get
    End Property

    Friend Overloads Shared Function IsLocalIPAddress(ByVal ipaddress As String) As Boolean

    End Function

    Public Overloads Shared Function IsCurrentMachineLicenseServer() As Boolean
    End Function

    Public Overloads Shared Function ValidateLicense() As Boolean


    End Function

    ''' <summary>
    ''' Get the extended license object which contains all license information.
    ''' </summary>
    ''' <returns>License</returns>
    ''' <remarks></remarks>
    Public Overloads Shared Function GetExtendedLicense() As ExtendedLicense
    End Function

    Public Overloads Shared Function IsActivated() As Boolean
    End Function
    Public Overloads Shared Function HasValidSerialNumber() As Boolean
    End Function


    Public Overloads Shared Function IsNepal() As Boolean
    End Function


    Public Overloads Shared Function IsMultiUser() As Boolean
    End Function

    Public Overloads Shared Function IsNotIndian() As Boolean

    End Function
    Public Overloads Shared Function IsUAE() As Boolean
    End Function
    Public Overloads Shared Function IsBangladesh() As Boolean
      
    End Function

    Public Overloads Shared Function IsGhana() As Boolean

    End Function

#End Region

#Region " Properties "

    Public Shared Function GetLicenseType() As eLicenseType
    End Function

#End Region


#Region " Access control "

    ''' <summary>The outcome of an access check.</summary>
    Public Enum Location
        AccessGranted
        AccessDenied
    End Enum

    ''' <summary>The outcome of an access check and the message that goes with it.</summary>
    Public Class LicenseInfo
        Public Result As Location
        Public Message As String
    End Class

    ''' <summary>The messages of the access checks.</summary>
    Public NotInheritable Class Message
        Private Sub New()
        End Sub
        Public Const DenyAccessContactAdmin As String = "Access denied. Contact Administrator for access control"
    End Class

    ''' <summary>The access checks of the open company.</summary>
    Public Shared ReadOnly Property State() As LicenseState = New LicenseState

    Public Class LicenseState
        Public ReadOnly Property Manager() As AccessManager = New AccessManager
    End Class

    Public Class AccessManager
        Public ReadOnly Property AccessControl() As AccessControlCheck = New AccessControlCheck
        Public ReadOnly Property AuditPrincipal() As AuditPrincipalCheck = New AuditPrincipalCheck
    End Class

    ''' <summary>
    ''' The branch check: an administrator of the company (Users.Admin) is granted everything; any
    ''' other user is refused with the GENERIC_USER message, so the per-window rights decide.
    ''' </summary>
    Public Class AccessControlCheck
        Public Function AuthorizeBranch(ByVal userName As String, ByVal parameters As Object) As LicenseInfo
            Dim info As New LicenseInfo
            Dim admin As Object = New DBMisc().ExecuteQueryReturnField("SELECT Admin FROM Users WHERE Username = @p0", userName)
            If admin IsNot Nothing AndAlso Not IsDBNull(admin) AndAlso CInt(admin) <> 0 Then
                info.Result = Location.AccessGranted
            Else
                info.Result = Location.AccessDenied
                info.Message = globalConstants.GENERIC_USER
            End If
            Return info
        End Function
    End Class

    Public Class AuditPrincipalCheck
        Public ReadOnly Property Enterprise_CurrentUserLoggedInUserPrincipal() As UserPrincipal = New UserPrincipal
    End Class

    ''' <summary>The rights of the user logged in, per window (the company's security engine, CRA4).</summary>
    Public Class UserPrincipal
        ''' <summary>Whether the user may open the window.</summary>
        Public Function IsAuthorized(ByVal windowID As String) As Boolean
            Dim security As New CRA4
            security.SetConnection = BELMEVELConnection.belmevelDBconn
            Return security.SecurityDetail(windowID, CRA4.enuActiveArea.PC).AllowDisplay
        End Function

        ''' <summary>Checks the window's rights (the same check as IsAuthorized).</summary>
        Public Function VerifySecurity(ByVal windowID As String) As Boolean
            Return IsAuthorized(windowID)
        End Function
    End Class

#End Region
End Class
