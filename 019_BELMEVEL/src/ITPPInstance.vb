''' <summary>
''' Top-level handle for the company list, the current company, the feature set and the application
''' startup path, with a cache-clearing method.
''' </summary>
Public Interface ITPPInstance

#Region "Methods"
    ''' <summary>
    ''' Clears the cache
    ''' </summary>
    ''' <remarks></remarks>
    Sub ClearCache()
#End Region

#Region "Properties"
    Property Companies() As ICompanyAccountView
    ''' <summary>
    ''' Company and Features are read-only, while Companies is writable.
    ''' </summary>
    ReadOnly Property Company() As ICompanyAccount
    ReadOnly Property Features() As IFeaturesType
#End Region
#Region "Application Path"
    Function StartupPath() As String
#End Region

End Interface
