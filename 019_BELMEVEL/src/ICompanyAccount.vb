' Describes an open company account: its key and user, its feature and tax-setting objects,
' fiscal-year details, and database access through either an ADO.NET IDbConnection or ADODB
' connections. Features are loaded with LoadFeatures and written back with SaveFeaturesToDatabase,
' whose optional flag defaults to True.
Imports ADODB
Imports System.Data

Public Interface ICompanyAccount
    Inherits IDisposable

    Property Key() As Integer
    Property UserID() As Integer
    ReadOnly Property UserName() As String
    Property UserGUID() As String
    Property IsSQLServer() As Boolean

    ReadOnly Property Yes() As String

    Function GetSecurity(ByVal windowID As String) As ISecurityInfo
    Sub LoadFeatures()
    Property Features() As IFeaturesType
    Sub SaveFeaturesToDatabase(Optional ByVal bRaiseEvent As Boolean = True)

    Property ExciseDetails() As IExciseType
    Property TDSDetails() As ITDSType
    Property TCSDetails() As ITCSDetails
    Property ServiceTaxDetails() As IServiceTaxDetails
    Property DatabaseVersion() As String
    ReadOnly Property IsConnectionEstablished() As Boolean
    Property FBTDetails() As IFBTDetails

    ''' <summary>
    ''' DBConnection returns the ADO.NET interface, while the Connection overloads return ADODB
    ''' connections, one of them choosing its connection by an ENUM_CONNECTION value.
    ''' </summary>
    Function DBConnection() As IDbConnection
    Function Connection() As ADODB.Connection
    Function Connection(ByVal ConnectionType As ENUM_CONNECTION) As ADODB.Connection
    Sub CloseConnection()
    Sub ResetLastVoucherEntryDate()
    Property FiscalYearDetails() As IFiscalYearCollection
    ReadOnly Property CurrencyDecimalPlace() As Integer
    Function IsOwner() As Boolean

End Interface
