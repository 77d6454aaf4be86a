' Manages the set of opened companies. The enum reports how an open attempt ended, and the view is
' both a collection and a dictionary of company accounts, reachable by integer key or by index,
' with one marked active.
Imports System.Collections

Public Enum eOpenCompanyResult
    eOCR_MISSING
    eOCR_CANCEL
    eOCR_MISSING_PATH
    eOCR_INVALID_CONFIG_FILE
    eOCR_INVALID_PATH
    eOCR_NOTFOUND
    eOCR_OPENED
    eOCR_ACCESS_DENIED
    eOCR_UNKNOWN_ERROR
    eOCR_UNSUPPORTED_VERSION
End Enum

Public Interface ICompanyAccountView
    Inherits IDisposable
    Inherits ICollection
    Inherits IDictionary

    Property ActiveCompany() As Integer
    ReadOnly Property Company() As ICompanyAccount

    ''' <summary>
    ''' This is the default property and looks up by key, so view(key) returns that company, while
    ''' ItemByIndex gives access by position.
    ''' </summary>
    Overloads Default ReadOnly Property ItemByKey(ByVal key As Integer) As ICompanyAccount
    Overloads ReadOnly Property ItemByIndex(ByVal index As Integer) As ICompanyAccount
    Sub ShutDown(ByVal key As Integer, Optional ByVal bSilentMode As Boolean = False)

    Function OpenCompany(ByVal sDataLocation As String, ByVal bSilent As Boolean) As eOpenCompanyResult
    Function OpenCompany(ByVal sDataLocation As String, ByVal bSilent As Boolean, ByVal userName As String, ByVal password As String) As eOpenCompanyResult
    Function OpenCompany(Optional ByVal bSilent As Boolean = False) As eOpenCompanyResult

End Interface
