''' <summary>
''' The session: the open companies and the active one with its features (019 ITPPInstance).
''' Singleton.BELMEVELInstance holds the one instance.
''' </summary>
Public Class TPlusPlusInstance
    Implements ITPPInstance

    Private mCompanies As ICompanyAccountView

    Public Sub New(ByVal companies As ICompanyAccountView)
        mCompanies = companies
    End Sub

    Public Property Companies() As ICompanyAccountView Implements ITPPInstance.Companies
        Get
            Return mCompanies
        End Get
        Set(ByVal value As ICompanyAccountView)
            mCompanies = value
        End Set
    End Property

    Public ReadOnly Property Company() As ICompanyAccount Implements ITPPInstance.Company
        Get
            Return mCompanies.Company
        End Get
    End Property

    Public ReadOnly Property Features() As IFeaturesType Implements ITPPInstance.Features
        Get
            Return Company.Features
        End Get
    End Property

    Public Function StartupPath() As String Implements ITPPInstance.StartupPath
        Return System.Windows.Forms.Application.StartupPath
    End Function

    ''' <summary>
    ''' Clears the cache
    ''' </summary>
    Public Sub ClearCache() Implements ITPPInstance.ClearCache
    End Sub

End Class
