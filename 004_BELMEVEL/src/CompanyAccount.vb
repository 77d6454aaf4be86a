' Represents each open company and the collection of open companies. CompanyAccount holds a
' company's identity, data location and connection strings, lazily opens an ADODB connection
' (Connection) and a SqlClient one (DBConnection), and loads its feature and tax settings on
' demand through module-level loaders. CompanyCollection keys companies by CompKey of their data
' location. OpenCompany goes through AddMDBConnection, which fills a new CompanyAccount, lets it
' set the session globals and open its database, rebuilds gObjAppindexs, loads features, closes
' the ADODB connection and stores the company, which then becomes active. ShutDown disposes and
' removes a company and moves the active key to another company or to 0.
Imports log4net
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility
Imports System.Diagnostics
Imports System.Windows.Forms

Partial Public Class CompanyAccount
    Implements ICompanyAccount 'Interface Which defines the common property of the (TCS , TDS,FBT ) type settings

    Public SQLVersion As String

    ''' <summary>
    ''' SqlClient connection built lazily by DBConnection and kept open between calls;
    ''' CloseConnection does not touch it.
    ''' </summary>
    Private IDBCon As IDbConnection
    Private m_DatabaseLocation As String
    ''' <summary>
    ''' ADODB connection created and opened by Connection; CloseConnection closes it and sets it to
    ''' Nothing, so the next Connection call builds a new one.
    ''' </summary>
    Private WithEvents adConnection As ADODB.Connection
    Private WithEvents adConnectionDS As ADODB.Connection
    ''' <summary>
    ''' True once OpenCompany has opened the ADODB connection, and reset by CloseConnection.
    ''' </summary>
    Private m_IsConnectionEstablished As Boolean
    Private mUserID As Integer
    Private mUserGUID As String

    Private bIsSQLServer As Boolean
    Private _Key As Integer
    Friend mYes As String
    'Child Objects Defined for each Company
    Private SecurityDetails As DataTable
    Private mFeatures As FeaturesType
    Private mDatabaseVersion As String
    Private sqlADODBConnectionString As String

    '======== Filed Level Variable Starts ==================================

    Public Property Key() As Integer Implements ICompanyAccount.Key
        Get
            Return _Key
        End Get
        Set(ByVal Value As Integer)
            _Key = Value
        End Set
    End Property

    Public ReadOnly Property UserName() As String Implements ICompanyAccount.UserName
        Get
            Return Nothing
        End Get
    End Property

    Public Property UserID() As Integer Implements ICompanyAccount.UserID
        Get
            Return mUserID
        End Get
        Set(ByVal Value As Integer)
            mUserID = Value
        End Set
    End Property

    Public Property UserGUID() As String Implements ICompanyAccount.UserGUID
        Get
            Return mUserGUID
        End Get
        Set(ByVal value As String)
            mUserGUID = value
        End Set
    End Property

    Public Property IsSQLServer() As Boolean Implements ICompanyAccount.IsSQLServer
        Get
            Return bIsSQLServer
        End Get
        Set(ByVal Value As Boolean)
            bIsSQLServer = Value
        End Set
    End Property

    Public ReadOnly Property Yes() As String Implements ICompanyAccount.Yes
        Get
            Return mYes
        End Get
    End Property

    '======== Filed Level Variables Ends ==================================

    Private Sub LoadSecurityDetailsDataset()
        ' Opens the company through OpenCompany only when the ADODB connection is closed; an open
        ' connection is reused as is.
        If adConnection.State = ADODB.ObjectStateEnum.adStateClosed Then
            OpenCompany()
        End If
    End Sub

    Public Function LoadSecurityDetailsDataTable() As DataTable
        Dim SqlStr As String
        Dim Dt As DataTable


        ' The AllAccess column is 1 only while the database server's clock is before a fixed
        ' cutoff, otherwise 0; rows come back sorted by WindowText.
        SqlStr = " SELECT WindowID, WindowText, ParentWindowID, SecurityLevel, WindowDescription, " & _
            " CASE WHEN GETDATE() < '01-APR-2000' THEN 1 ELSE 0 END AS AllAccess" & _
            " FROM gemSecurity order by WindowText"

        Dt = DBConnection.GetDataTable(SqlStr)

        ' AcceptChanges marks every loaded row unchanged, so later edits to the returned table are
        ' the only pending changes.
        Dt.AcceptChanges()
        LoadSecurityDetailsDataTable = Dt

    End Function

    Public Function GetSecurity(ByVal windowID As String) As ISecurityInfo Implements ICompanyAccount.GetSecurity
        ' On every call, window4 is handed this company's connection, opened again when it was
        ' closed, before SecurityDetail is asked.
        window4.anyAllActive_Window(CRA4.enuActiveArea.PC, False)
        window4.SetConnection = Connection()
        Return window4.SecurityDetail(windowID, CRA4.enuActiveArea.PC)
    End Function

    Public Property Features() As IFeaturesType Implements ICompanyAccount.Features
        Get
            Return mFeatures
        End Get
        Set(ByVal Value As IFeaturesType)
            mFeatures = Value
        End Set
    End Property

    Public Sub LoadFeatures() Implements ICompanyAccount.LoadFeatures
        ' Features are built from this company's database before the licence flags are applied to
        ' window4.
        mFeatures = LoadFeaturesDetails(Me)


        SetFeaturesAccordingToLicense()

    End Sub

    Private Sub SetFeaturesAccordingToLicense()

        ' The licence counts as limited when UnLimited is N, and TCS, TDS and FBT are allowed only
        ' when their own flag is Y.
        BELMEVEL.Window4.InitializeLicence(window4, (vData.License.UnLimited = "N"), vData.License.AllowTCS = "Y", vData.License.AllowTDS = "Y", vData.License.AllowFBT = "Y")

    End Sub

    Public Sub SaveFeaturesToDatabase(Optional ByVal bRaiseEvent As Boolean = True) Implements ICompanyAccount.SaveFeaturesToDatabase
        If adConnection.State = ADODB.ObjectStateEnum.adStateClosed Then
            OpenCompany()
        End If
        InternalSaveFeaturesToDatabase(mFeatures, bRaiseEvent)
        ' The connection is closed after saving even when it was already open before this call, so
        ' callers that still need it must reopen it.
        CloseConnection()
    End Sub

    Private Sub InternalSaveFeaturesToDatabase(ByVal Value As FeaturesType, Optional ByVal bRaiseEvent As Boolean = True)
        Dim iCount As Integer
        Dim LstVw As ListView
        LstVw = vData.AllowFeaturesForClientListView
        If mFeatures Is Nothing Then mFeatures = New FeaturesType
        ' The passed Value is replaced by the current Features, so what SaveFeaturesDetails stores
        ' under this company's Key is mFeatures.
        Value = Me.FeaturesDetails

        iCount = gObjAppindexs.GetIndexCount(LstVw, gnAllowFeatures)

        SaveFeaturesDetails(Me.Key, Value)

    End Sub

    Private Property FeaturesDetails() As FeaturesType
        Get
            mFeatures = Me.Features
            Return mFeatures
        End Get
        Set(ByVal Value As FeaturesType)
            mFeatures = Value
        End Set
    End Property

    Public Property ExciseDetails() As IExciseType Implements ICompanyAccount.ExciseDetails
        Get
            Dim oExciseDetails As ExciseType

            ' Excise details are loaded on every read, but handed out only when AllowExciseDB is
            ' set; otherwise the getter returns Nothing.
            oExciseDetails = LoadExciseDetails(Me, appQuantity)

            If AllowExciseDB Then
                Return oExciseDetails
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As IExciseType)
        End Set
    End Property

    Public Property TDSDetails() As ITDSType Implements ICompanyAccount.TDSDetails
        Get
            ' The TDS details are loaded again on every read; assigning stores them, where
            ' LoadTDSDetails reads them.
            Return LoadTDSDetails(Me)
        End Get
        Set(ByVal Value As ITDSType)
            Value.Save("CompanyConfiguration", "TDSDetails")
        End Set
    End Property

    Public Property TCSDetails() As ITCSDetails Implements ICompanyAccount.TCSDetails
        Get
            ' Loaded again on each read, like TDSDetails; assigning saves through the given
            ' object's own Save.
            Return LoadTCSDetails(Me)
        End Get
        Set(ByVal Value As ITCSDetails)
            Value.Save()
        End Set
    End Property

    Public Property ServiceTaxDetails() As IServiceTaxDetails Implements ICompanyAccount.ServiceTaxDetails
        Get
            Return LoadServiceTaxDetails(Me)
        End Get
        Set(ByVal Value As IServiceTaxDetails)
            Value.Save()
        End Set
    End Property

    Public Property FBTDetails() As IFBTDetails Implements ICompanyAccount.FBTDetails
        Get
            ' A fresh FBTDetails is created and loaded on every read, so each caller gets a
            ' separate object.
            Dim oFBTDetails As New FBTDetails
            oFBTDetails.Load()
            Return oFBTDetails
        End Get
        Set(ByVal value As IFBTDetails)
            value.Save()
        End Set
    End Property

    Public Property DatabaseVersion() As String Implements ICompanyAccount.DatabaseVersion
        Get
            Return mDatabaseVersion
        End Get
        Set(ByVal Value As String)
            mDatabaseVersion = Value
        End Set
    End Property

    Public ReadOnly Property IsConnectionEstablished() As Boolean Implements ICompanyAccount.IsConnectionEstablished
        Get
            Return m_IsConnectionEstablished
        End Get
    End Property

    Public Property DatabaseLocation() As String
        Get
            Return m_DatabaseLocation

        End Get
        Set(ByVal Value As String)

            m_DatabaseLocation = Value

        End Set

    End Property

    Private Function AddProvider(ByVal connectionString As String) As String

        If connectionString.IndexOf("Provider=") <> -1 Then
            Return connectionString
        End If

        ' Prefixes the Jet OLE DB provider only when no Provider= entry exists, e.g. Data Source=x
        ' becomes Provider="Microsoft.Jet.OLEDB.4.0";Data Source=x.
        Return "Provider=" & ChrW(34) & "Microsoft.Jet.OLEDB.4.0" & ChrW(34) & ";" + connectionString

    End Function

    Private Function AddShapeProvider(ByVal connectionString As String) As String

        If connectionString.IndexOf("Provider=") <> -1 Then
            Return connectionString
        End If

        Return "Provider=" & ChrW(34) & "Microsoft.Jet.OLEDB.4.0" & ChrW(34) & ";" & connectionString
    End Function

    Friend Shared Function RemoveProvider(ByVal connectionString As String) As String

        Dim providerPosition As Integer

        providerPosition = connectionString.IndexOf("Provider=")

        If providerPosition = -1 Then
            Return connectionString
        End If

        ' Deletes from Provider= up to and including the first semicolon in the string:
        ' Provider="P";Data Source=x becomes Data Source=x, which undoes AddProvider.
        Return connectionString.Remove(providerPosition, (connectionString.IndexOf(";") - providerPosition) + 1)

    End Function

#Region " Database Connection String "

    Public Property SQLServerDatabaseConnectionString() As String
        Get
            ' The stored string has no provider; reading adds the Jet provider back, and writing
            ' strips it.
            Return AddProvider(Me.sqlADODBConnectionString)
        End Get
        Set(ByVal Value As String)
            Me.sqlADODBConnectionString = RemoveProvider(Value)
        End Set
    End Property
    Private mdatabaseConnectionString As String
    Public Property DatabaseConnectionString() As String

        Get
            ' When nothing is stored the getter falls through and returns Nothing, which
            ' OpenCompany uses to detect that no connection string was set yet.
            If Not (Me.mdatabaseConnectionString Is Nothing _
                    OrElse Me.mdatabaseConnectionString.Length = 0 _
                    ) Then

                Return AddProvider(Me.mdatabaseConnectionString)
            End If
        End Get
        Set(ByVal Value As String)
            ' Empty input is stored as Nothing, so the getter treats an empty string and Nothing
            ' alike.
            If (Value Is Nothing OrElse Value.Length = 0) Then

                Me.mdatabaseConnectionString = Nothing
            Else
                Me.mdatabaseConnectionString = RemoveProvider(Value)
            End If
        End Set

    End Property

#End Region

#Region "  DBConnection Function  "
    Public Function DBConnection() As System.Data.IDbConnection Implements ICompanyAccount.DBConnection
        If IDBCon Is Nothing Then
            ' Built once from DatabaseConnectionString converted by ToSqlClient; later changes to
            ' that string do not affect the cached connection.
            IDBCon = New System.Data.SqlClient.SqlConnection(ADODB.SqlServerSetting.ToSqlClient(Me.DatabaseConnectionString))
        End If


        ' Any state other than Closed is returned as is; only a closed connection is opened here.
        If IDBCon.State <> ConnectionState.Closed Then
            Return IDBCon
        End If

        IDBCon.Open()

        Return IDBCon
    End Function

    Public Function Connection() As ADODB.Connection Implements ICompanyAccount.Connection

        Return Me.Connection(ENUM_CONNECTION.TMPLTO_CON)

    End Function

    ''' <summary>
    ''' ConnectionType shapes the connection string only when the connection is opened; an already
    ''' open connection is returned whatever type was asked for.
    ''' </summary>
    Public Function Connection(ByVal ConnectionType As ENUM_CONNECTION) As ADODB.Connection Implements ICompanyAccount.Connection
        If adConnection Is Nothing Then
            adConnection = New ADODB.Connection
        End If


        If adConnection.State <> ADODB.ObjectStateEnum.adStateClosed Then
            Return adConnection
        End If

        ' A Connection Timeout of 0 lets ADO wait without limit while connecting.
        adConnection.ConnectionString = _
            globalConstants.getConnectionString(globalConstants.DBClient.SQLDirect, ConnectionType, globalConstants.UtilityLibrary) & _
            "Connection Timeout=0;"

        adConnection.Open(Password:=globalConstants.sqlServerPassword)

        Return adConnection

    End Function

#End Region

#Region "Common Methods Of Compnay Class "
    Public Sub CloseConnection() Implements ICompanyAccount.CloseConnection
        If Not (adConnection Is Nothing) Then

            adConnection.Close()
            adConnection = Nothing
        End If
        If Not (adConnectionDS Is Nothing) Then

            adConnectionDS.Close()
            adConnectionDS = Nothing
        End If
        Me.m_IsConnectionEstablished = False
    End Sub

    Public Sub ResetLastVoucherEntryDate() Implements ICompanyAccount.ResetLastVoucherEntryDate
    End Sub
    ''' <summary>
    ''' Closes both ADODB connections and disposes the security table if one was loaded; the
    ''' SqlClient connection from DBConnection is left as is.
    ''' </summary>
    Public Sub Dispose() Implements ICompanyAccount.Dispose
        Me.CloseConnection()

        If SecurityDetails Is Nothing = False Then
            SecurityDetails.Dispose()
        End If

    End Sub

    ' ******* Functions Start Here *******
    Public Function IsOwner() As Boolean Implements ICompanyAccount.IsOwner


        '-Authenticate the User who is login as owner, if other than owner provide him the rights to shut down the company.
        '-Check count of Users with Admin='Y' order by userid and userid<0 gives count, if count> 1 then Return FALSE 
        '-else Return TRUE 

        Dim Sql As String
        Dim lUserCount As Integer
        If adConnection.State = ADODB.ObjectStateEnum.adStateClosed Then
            OpenCompany()
        End If

        ' Any admin user with a positive ID makes the result False; the second query, on this
        ' user's Authentication value, runs only when there are none.
        Sql = "select count(*) from Users where Admin='" & sqlServerTrue & "' and Userid>0 "
        lUserCount = DBConnection.GetScalarNumericValue(Sql)
        If lUserCount > 0 Then
            Return False
        End If

        ' A positive Authentication value for this user also gives False; otherwise the user
        ' counts as owner.
        Sql = "select Authentication from Users where Admin='" & sqlServerTrue & "' and Userid>0 and Userid = " & mUserID
        If DBConnection.GetScalarNumericValue(Sql) > 0 Then
            Return False
        End If

        Return True
    End Function

#End Region

    Private window4 As CRA4
    Private mName As String
    Private mAddressOne As String
    Private mAddressTwo As String
    Private mAddressThree As String
    Private mFiscalYearDetails As IFiscalYearCollection

    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal value As String)
            mName = value
        End Set
    End Property

    Public Property AddressOne() As String
        Get
            Return mAddressOne
        End Get
        Set(ByVal value As String)
            mAddressOne = value
        End Set
    End Property

    Public Property AddressTwo() As String
        Get
            Return mAddressTwo
        End Get
        Set(ByVal value As String)
            mAddressTwo = value
        End Set
    End Property

    Public Property AddressThree() As String
        Get
            Return mAddressThree
        End Get
        Set(ByVal value As String)
            mAddressThree = value
        End Set
    End Property

    Public Property FiscalYearDetails() As IFiscalYearCollection Implements ICompanyAccount.FiscalYearDetails
        Get
            Return mFiscalYearDetails
        End Get
        Set(ByVal value As IFiscalYearCollection)
            mFiscalYearDetails = value
        End Set
    End Property

    Public ReadOnly Property CurrencyDecimalPlace() As Integer Implements ICompanyAccount.CurrencyDecimalPlace
        Get
            Return gCompany.DecimalPlaces
        End Get
    End Property

    ''' <summary>
    ''' Makes this company the session's company (gCompany) and opens its database (ADODB
    ''' connection); DatabaseConnectionString defaults to its data location and
    ''' SQLServerDatabaseConnectionString is its SqlClient connection string.
    ''' </summary>
    Friend Sub OpenCompany()
        gCompany.Database = CompanyDatabaseName(m_DatabaseLocation)
        ' The company name falls back to the database name when Name is empty.
        gCompanyName = If(String.IsNullOrEmpty(Name), gCompany.Database, Name)
        ' A connection string set earlier is kept; only a missing one defaults to the data
        ' location.
        If DatabaseConnectionString Is Nothing Then DatabaseConnectionString = "Data Source=" & m_DatabaseLocation
        SQLServerDatabaseConnectionString = SqlClientConnectionString(m_DatabaseLocation)
        ' Opens the ADODB connection with the default TMPLTO_CON type before the flag is raised,
        ' so a failure here leaves IsConnectionEstablished False.
        Connection()
        m_IsConnectionEstablished = True
    End Sub

    ''' <summary>
    ''' The active company of the session (Singleton.BELMEVELInstance), as the voucher entities
    ''' (007) reach it.
    ''' </summary>
    Public Shared ReadOnly Property CurrentCompany() As CompanyAccount
        Get
            Return CType(Singleton.BELMEVELInstance.Company, CompanyAccount)
        End Get
    End Property

    ''' <summary>
    ''' The SqlClient connection string of this company's database (the SQL Server connection
    ''' string without a provider).
    ''' </summary>
    Public ReadOnly Property BELMEVELConnectionString() As String
        Get
            Return Me.sqlADODBConnectionString
        End Get
    End Property

    ''' <summary>
    ''' The namespace of the generated entity classes under DRADEREL (DRADEREL.Std.CustomerEntity).
    ''' </summary>
    Public ReadOnly Property BusinessLayerName() As String
        Get
            Return "Std"
        End Get
    End Property

    ''' <summary>
    ''' An adapter that fills a view's table (view.TableName) from
    ''' this company's database.
    ''' </summary>
    Public Function GetAdapter(ByVal view As Object) As IDataAdapter
        ' view is late bound, so it must expose a TableName member at run time; the name is
        ' bracketed in the query, and the adapter uses the provider-free connection string set by
        ' OpenCompany.
        Return New System.Data.SqlClient.SqlDataAdapter("SELECT * FROM [" & view.TableName & "]", Me.BELMEVELConnectionString)
    End Function

    Public Sub New(ByVal parent As ICompanyAccountView)
        ' Each company gets its own CRA4, which GetSecurity and SetFeaturesAccordingToLicense work
        ' through.
        window4 = New CRA4()

        IsSimulationActivated = False
        mYes = gstrYes
    End Sub

End Class

Public Class CompanyCollection
    Inherits Dictionary(Of Integer, CompanyAccount)

    Implements ICompanyAccountView

    Public Event AfterCompanyShutDown(ByVal key As Integer)
    Public Event BeforeLoadHomePage()
    Public Event LoadHomePage()
    Public Event ShowHelp()
    Public Event UpdateActiveForm()
    Private Event CompanyCollectionInitialized()

    Private m_iActiveCompany As Integer
    Private SQLDatabaseName As String

#Region "Properties"
    ''' <summary>
    ''' Setting the current value again does nothing, a nonzero key must exist, and 0 is accepted
    ''' only while the collection is empty; with keys 5 and 9, setting 7 or 0 throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Property ActiveCompany() As Integer Implements ICompanyAccountView.ActiveCompany

        Get
            Return m_iActiveCompany
        End Get

        Set(ByVal Value As Integer)

            ' If the company is active do return
            If (m_iActiveCompany = Value) Then
                Return
            End If

            If Value <> 0 Then
                If Not Me.ContainsKey(Value) Then
                    GoTo InvalidActiveCompanyKey
                End If

            Else
                If Count > 0 Then
                    GoTo InvalidActiveCompanyKey
                End If
            End If

            ' change the current company
            m_iActiveCompany = Value

            Return

InvalidActiveCompanyKey:
            Throw New ArgumentOutOfRangeException("""" & Value & """ is not a valid key in this Dictionary.")

        End Set


    End Property

    Public ReadOnly Property Company() As ICompanyAccount Implements ICompanyAccountView.Company
        <System.Diagnostics.DebuggerHidden()> _
        Get
            ' With no company open (the last one shut down) there is no active company: Nothing.
            If Not Me.ContainsKey(Me.ActiveCompany) Then Return Nothing
            ' ItemByKey uses the dictionary indexer, which the ContainsKey test above keeps from
            ' throwing KeyNotFoundException.
            Return Me.ItemByKey(Me.ActiveCompany)

        End Get

    End Property

    Public ReadOnly Property ItemByKey(ByVal key As Integer) As ICompanyAccount Implements BELMEVEL.ICompanyAccountView.ItemByKey
        Get
            Return Me.Item(key)
        End Get
    End Property

    Public ReadOnly Property ItemByIndex(ByVal index As Integer) As ICompanyAccount Implements BELMEVEL.ICompanyAccountView.ItemByIndex
        Get
            ' The index follows the dictionary's key enumeration order, not the key values.
            Return Me.ItemByKey(Me.Keys(index))
        End Get
    End Property

#End Region

#Region "Functions"
    ''' <summary>
    ''' Opens the company at sDataLocation (its database on the server), adds it to the
    ''' collection and makes it the active company.
    ''' </summary>
    Public Function OpenCompany(ByVal sDataLocation As String, ByVal bSilent As Boolean) As eOpenCompanyResult Implements ICompanyAccountView.OpenCompany
        If sDataLocation Is Nothing OrElse sDataLocation.Length = 0 Then
            Return eOpenCompanyResult.eOCR_MISSING_PATH
        End If
        Dim result As eOpenCompanyResult
        Try
            ' Any exception while building or opening the company becomes eOCR_UNKNOWN_ERROR, with
            ' the message shown unless bSilent is set.
            result = AddMDBConnection(sDataLocation)
        Catch ex As Exception
            If Not bSilent Then ShowErrorMessage(ex)
            Return eOpenCompanyResult.eOCR_UNKNOWN_ERROR
        End Try
        If result = eOpenCompanyResult.eOCR_OPENED Then
            ' CompKey of the same location gives the key AddMDBConnection stored the company
            ' under, so the ActiveCompany setter finds it.
            Me.ActiveCompany = CompKey(sDataLocation)
        End If
        Return result
    End Function

    ''' <summary>
    ''' Opens the company as OpenCompany(sDataLocation, bSilent) does, then logs userName in:
    ''' a user whose (encrypted) name and password are not in Users gets eOCR_ACCESS_DENIED and
    ''' the company is shut again.
    ''' </summary>
    Public Function OpenCompany(ByVal sDataLocation As String, ByVal bSilent As Boolean, ByVal userName As String, ByVal password As String) As eOpenCompanyResult Implements ICompanyAccountView.OpenCompany
        Dim result As eOpenCompanyResult = OpenCompany(sDataLocation, bSilent)
        If result <> eOpenCompanyResult.eOCR_OPENED Then Return result

        Dim key As Integer = Me.ActiveCompany
        ' The user name and the password are both encrypted with cPublic.Encrypt before being
        ' passed for @p0 and @p1, so they are matched against the encrypted values in Users.
        Dim userID As Object = cDBMisc.ExecuteQueryReturnField( _
            "SELECT UserID FROM Users WHERE Username = @p0 AND Password = @p1", _
            cPublic.Encrypt(userName), cPublic.Encrypt(password))
        ' No row or a null UserID means the login failed; the freshly opened company is shut
        ' silently, which also moves the active company.
        If userID Is Nothing OrElse IsDBNull(userID) Then
            ShutDown(key, True)
            Return eOpenCompanyResult.eOCR_ACCESS_DENIED
        End If
        ' The looked-up ID is stored on the company, where IsOwner later reads it.
        Me.Item(key).UserID = CInt(userID)
        Return result
    End Function

    ''' <summary>
    ''' Opens the company at the default data location.
    ''' </summary>
    Public Function OpenCompany(Optional ByVal bSilent As Boolean = False) As eOpenCompanyResult Implements ICompanyAccountView.OpenCompany
        Return OpenCompany(DefaultMDBPath, bSilent)
    End Function

    ''' <summary>
    ''' Closes the company with this key and removes it; when it was the active company, no
    ''' company (or the first one left) becomes active. Raises AfterCompanyShutDown.
    ''' </summary>
    Public Sub ShutDown(ByVal key As Integer, Optional ByVal bSilentMode As Boolean = False) Implements ICompanyAccountView.ShutDown
        ' Unknown keys are ignored, so shutting the same company twice does nothing the second
        ' time.
        If Not Me.ContainsKey(key) Then Return
        Me.Item(key).Dispose()
        Me.Remove(key)
        ' The field is written directly to bypass the ActiveCompany setter, which would reject 0
        ' while companies remain. With keys 5 and 9 open and 5 active, shutting 5 makes 9 active;
        ' shutting 9 then leaves 0.
        If m_iActiveCompany = key Then
            m_iActiveCompany = 0
            If Me.Count > 0 Then m_iActiveCompany = Me.Keys(0)
        End If
        ' The event is raised for every removed company, active or not.
        RaiseEvent AfterCompanyShutDown(key)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The keys are copied first because ShutDown removes entries, and changing a Dictionary
        ' while enumerating it would throw.
        For Each key As Integer In New List(Of Integer)(Me.Keys)
            ShutDown(key, True)
        Next
    End Sub

    Private Function AddMDBConnection(ByVal sDataLocation As String) As eOpenCompanyResult
        Dim IsSql As Boolean

        Dim objCompany As CompanyAccount

        objCompany = New CompanyAccount(Me)

        With objCompany
            .DatabaseLocation = sDataLocation


            ' The key comes from CompKey of the data location, and the company is stored under
            ' that key.
            .Key = CompKey(.DatabaseLocation)
            .Name = GetCompName(.DatabaseLocation)
            .AddressOne = GetCompAddLn1(.DatabaseLocation)
            .AddressTwo = GetCompAddLn2(.DatabaseLocation)
            .AddressThree = GetCompAddLn3(.DatabaseLocation)


            vData.UpdateBackupLogOptions(.DatabaseLocation)

            ' Sets gCompany and gCompanyName and opens the ADODB connection before the remaining
            ' steps run.
            Call .OpenCompany()


            If Not (gObjAppindexs Is Nothing) Then
                gObjAppindexs = Nothing
            End If
            ' gObjAppindexs is rebuilt for this company's key, in SQL mode whenever vData holds a
            ' non-empty SQL Server connection string.
            IsSql = IIf(vData.SQLServerConnectionstring.Length > 0, True, False)
            gObjAppindexs = New Appindexs(IsSql, False, .Key)

            REM FILL ND ASSIGN Featues Type Class as well as Assigning Features
            .Features = LoadFeaturesDetails(objCompany)

            .mYes = gstrYes
            ' The ADODB connection is closed once loading is done, and IsConnectionEstablished
            ' turns False.
            .CloseConnection()

        End With

        ' Assigning through the indexer replaces an entry with the same key instead of raising a
        ' duplicate-key error.
        Me.Item(objCompany.Key) = objCompany
        Return eOpenCompanyResult.eOCR_OPENED
    End Function

    Private Function AddSQLConnection(ByVal conString As String, ByVal sqlVersion As String) As eOpenCompanyResult

    End Function


    Private Function HasOnlyOneUserAndWithoutPassward(ByVal bIsSql As Boolean) As Boolean
        Dim sSql As String
        Dim rs As ADODB.Recordset

        ' The query runs on the active company's ADODB connection, opening it if it is closed.
        Dim adConnection As ADODB.Connection = Me.Item(Me.ActiveCompany).Connection()

        ' If login is sql, then check userid 0 for belmevel. else search user admin=1
        If bIsSql Then
            rs = adConnection.Execute("select * from users where userid<=0")
        Else
            rs = adConnection.Execute("select * from users where admin=1")
        End If

        ' Only exactly one matching user is checked: with SQL login its Authentication value,
        ' otherwise its UserPassword value, must be 0 for True; any other count returns False.
        If rs.RecordCount = 1 Then
            sSql = "UserPassword"
            If bIsSql Then
                sSql = "Authentication"
            End If
            If Not rs.State = ADODB.ObjectStateEnum.adStateClosed Then
                Return rs(sSql).Value = 0
            End If
        End If

    End Function


#End Region


End Class
