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

End Class
