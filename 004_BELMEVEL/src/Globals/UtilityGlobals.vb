''' <summary>
''' The program-wide state of the session and the helpers every part calls unqualified: the
''' open company's settings, the user, the data helpers and the connection to the company
''' database on the server (ADODB.SqlServerSetting says where the server is).
''' </summary>
Public Module UtilityGlobals

#Region " Session state "
    Public gCompany As New CompanySettings
    Public gUser As New UserInfo
    Public vData As New ApplicationData
    Public gCon As New DestinationConnection
    Public cDBMisc As New DBMisc
    Public cPublic As New PublicFunctions
    Public mDBQ As New DBQuery
    Public gSysRegistry As New SysRegistry
    Public gCompanyStringSettings As New StringSettings
    Public gUserColorSettings As New ColorSettings
    Public gConfigOptions As New ConfigOptions
    Public gFontStyles As New FontStyles
    Public time_class As New TimeClass
    Public gStartupSpashScreen As New SplashStatus
    Public Progress As New ProgressDisplay
    Public gObjAppindexs As Appindexs

    ''' <summary>The company opened when none is named; kept in the user's settings, so the
    ''' company made last is the one the next start opens.</summary>
    Public Property DefaultMDBPath() As String
        Get
            Return My.Settings.DefaultMDBPath
        End Get
        Set(ByVal value As String)
            My.Settings.DefaultMDBPath = value
            My.Settings.Save()
        End Set
    End Property
    Public VersionName As String = "1.0"
    Public gCompanyName As String
    Public gFromDate As Date = New Date(Today.Year - If(Today.Month < 4, 1, 0), 4, 1)
    Public gToDate As Date = gFromDate.AddYears(1).AddDays(-1)
    Public gdtmLogin_Date As Date = Today
    Public gdtmLogin_Time As Date = Now
    Public gdblLogin_Bias As Double

    Public ExceptionShown As Boolean
    Public IsSimulationActivated As Boolean
    Public ErrorNumber As Integer
    Public ErrorMsg As String
    ''' <summary>Whether database upgrade errors are mailed to support.</summary>
    Public CSLMailCom As Boolean

    Public Const gUnknownID As Integer = -1
    Public Const gUSDollar As String = "$"
    Public Const gRUPees As String = "Rs."
    Public Const gstrYes As String = "Y"
    Public Const sqlServerTrue As String = "1"
    Public Const gnAllowFeatures As Integer = 64
    Public Const appQuantity As Integer = 2
    Public AllowExciseDB As Boolean = True
    Public Const INS_MASTERS As String = "INS_MASTERS"
    Public Const SQL_MASTERSETTING_CHILD_FOREIGNKEY As String = "MNUMBER"
    Public ReadOnly EndLine As String = vbCrLf

    ''' <summary>
    ''' The SQL type name of each ADO column type, for the DDL the upgrade writes.
    ''' </summary>
    Public ReadOnly NewDataTable As New Dictionary(Of Integer, String) From {
        {2, "smallint"}, {3, "int"}, {4, "real"}, {5, "float"}, {6, "money"}, {7, "Datetime"},
        {11, "bit"}, {14, "decimal"}, {16, "tinyint"}, {17, "tinyint"}, {20, "bigint"},
        {72, "uniqueidentifier"}, {129, "char"}, {130, "nchar"}, {131, "numeric"},
        {135, "Datetime"}, {200, "varchar"}, {201, "text"}, {202, "nvarchar"}, {203, "ntext"},
        {204, "varbinary"}, {205, "image"}}
#End Region

#Region " Connections "
    ''' <summary>
    ''' The company database of the session.
    ''' </summary>
    Public Function GetDatabase() As String
        Return gCompany.Database
    End Function

    ''' <summary>
    ''' The ADO connection string up to the database name: a database name appended makes the
    ''' connection string of that database.
    ''' </summary>
    Public Function GetDestinationProvider() As String
        Return "Provider=SQLOLEDB;Data Source=" & ADODB.SqlServerSetting.DataSource & ";User ID=sa;Initial Catalog="
    End Function

    ''' <summary>
    ''' The SqlClient connection string of a database (a name, or a company file whose name is
    ''' the database).
    ''' </summary>
    Public Function SqlClientConnectionString(ByVal database As String) As String
        Return ADODB.SqlServerSetting.ToSqlClient(GetDestinationProvider() & CompanyDatabaseName(database))
    End Function

    ''' <summary>
    ''' The database of a data location: the file name without folder and extension, so
    ''' "C:\Data\Acme.mdb" and "Acme" both give "Acme".
    ''' </summary>
    Public Function CompanyDatabaseName(ByVal dataLocation As String) As String
        If String.IsNullOrEmpty(dataLocation) Then Return ""
        Return System.IO.Path.GetFileNameWithoutExtension(dataLocation.Replace("\", "/"))
    End Function

    ''' <summary>
    ''' The connection string of the current company, as the company classes use it.
    ''' </summary>
    Public ReadOnly Property CurrentCompany() As DestinationConnection
        Get
            Return gCon
        End Get
    End Property

    ''' <summary>
    ''' Jet queries run unchanged: the database server accepts their syntax.
    ''' </summary>
    Public Function runModifiedSQLQuery(ByVal sql As String) As String
        Return sql
    End Function

    Public Sub SQLExecute(ByVal sql As String, ByVal connection As SqlClient.SqlConnection)
        Using cmd As New SqlClient.SqlCommand(sql, connection)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function DTRow(ByVal dt As DataTable, ByVal index As Integer) As DataRow
        Return dt.Rows(index)
    End Function
#End Region

#Region " Company "
    ''' <summary>
    ''' The key of the company at a data location: the same location (in any letter case) always
    ''' gives the same positive number.
    ''' </summary>
    Public Function CompKey(ByVal dataLocation As String) As Integer
        Dim hash As Long = 17
        For Each c As Char In CompanyDatabaseName(dataLocation).ToLowerInvariant()
            hash = (hash * 31 + AscW(c)) Mod 2147483629L
        Next
        Return CInt(hash) + 1
    End Function

    Private Function CompanyInfo(ByVal dataLocation As String, ByVal column As String) As String
        Dim dt As New DataTable
        Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(dataLocation))
            Using da As New SqlClient.SqlDataAdapter("SELECT " & column & " FROM CompanyFeatures", cn)
                da.Fill(dt)
            End Using
        End Using
        If dt.Rows.Count = 0 Then Return ""
        Return CheckNullString(dt.Rows(0)(0))
    End Function

    Private Function AddressLine(ByVal dataLocation As String, ByVal index As Integer) As String
        Dim lines() As String = CompanyInfo(dataLocation, "MailingAddress").Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
        If index < lines.Length Then Return lines(index)
        Return ""
    End Function

    Public Function GetCompName(ByVal dataLocation As String) As String
        Return CompanyInfo(dataLocation, "Name")
    End Function

    Public Function GetCompAddLn1(ByVal dataLocation As String) As String
        Return AddressLine(dataLocation, 0)
    End Function

    Public Function GetCompAddLn2(ByVal dataLocation As String) As String
        Return AddressLine(dataLocation, 1)
    End Function

    Public Function GetCompAddLn3(ByVal dataLocation As String) As String
        Return AddressLine(dataLocation, 2)
    End Function

    ''' <summary>
    ''' The company's features: the row of CompanyFeatures, one column per IFeaturesType
    ''' property (columns without a property, and NULLs, are skipped).
    ''' </summary>
    Public Function LoadFeaturesDetails(ByVal company As CompanyAccount) As FeaturesType
        Dim features As New FeaturesType
        Dim dt As DataTable = cDBMisc.GetDataTableSQL("SELECT * FROM CompanyFeatures")
        If dt.Rows.Count = 0 Then Return features
        For Each col As DataColumn In dt.Columns
            Dim p As System.Reflection.PropertyInfo = GetType(FeaturesType).GetProperty(col.ColumnName, System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.IgnoreCase)
            If p IsNot Nothing AndAlso p.CanWrite AndAlso Not IsDBNull(dt.Rows(0)(col)) Then
                p.SetValue(features, Convert.ChangeType(dt.Rows(0)(col), If(p.PropertyType.IsEnum, GetType(Integer), p.PropertyType)), Nothing)
            End If
        Next
        Return features
    End Function

    ''' <summary>
    ''' Writes the features back into the columns of CompanyFeatures that match a property.
    ''' </summary>
    Public Sub SaveFeaturesDetails(ByVal companyKey As Integer, ByVal features As FeaturesType)
        Dim dt As DataTable = cDBMisc.GetDataTableSQL("SELECT * FROM CompanyFeatures WHERE 1 = 0")
        Dim sets As New List(Of String)
        Dim values As New List(Of Object)
        For Each col As DataColumn In dt.Columns
            Dim p As System.Reflection.PropertyInfo = GetType(FeaturesType).GetProperty(col.ColumnName, System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.IgnoreCase)
            If p IsNot Nothing AndAlso p.CanWrite Then
                sets.Add("[" & col.ColumnName & "] = @p" & values.Count)
                values.Add(p.GetValue(features, Nothing))
            End If
        Next
        If sets.Count > 0 Then cDBMisc.ExecSQLQuery("UPDATE CompanyFeatures SET " & String.Join(", ", sets.ToArray()), values.ToArray())
    End Sub

    Public Function LoadExciseDetails(ByVal company As CompanyAccount, ByVal quantity As Integer) As ExciseType
        Dim excise As New ExciseType
        excise.Load("CompanyConfiguration", "ExciseDetails")
        Return excise
    End Function

    Public Function LoadTDSDetails(ByVal company As CompanyAccount) As ITDSType
        Dim tds As New TDSType
        tds.Load("CompanyConfiguration", "TDSDetails")
        Return tds
    End Function

    Public Function LoadTCSDetails(ByVal company As CompanyAccount) As ITCSDetails
        Dim tcs As New TCSDetails
        tcs.Load()
        Return tcs
    End Function

    Public Function LoadServiceTaxDetails(ByVal company As CompanyAccount) As IServiceTaxDetails
        Dim serviceTax As New ServiceTaxDetails
        serviceTax.Load()
        Return serviceTax
    End Function

    ''' <summary>
    ''' Stores an object's XML in the column strFieldName of the one-row table strTableName.
    ''' </summary>
    Public Sub SaveConfiguration(ByVal strTableName As String, ByVal strFieldName As String, ByVal strXML As String)
        If cDBMisc.ExecSQLQuery("UPDATE " & strTableName & " SET " & strFieldName & " = @p0", strXML) = 0 Then
            cDBMisc.ExecSQLQuery("INSERT INTO " & strTableName & " (" & strFieldName & ") VALUES (@p0)", strXML)
        End If
    End Sub

    ''' <summary>
    ''' The XML stored by SaveConfiguration, or "" when there is none.
    ''' </summary>
    Public Function LoadConfiguration(ByVal strTableName As String, ByVal strFieldName As String) As String
        Return CheckNullString(cDBMisc.ExecuteQueryReturnField("SELECT " & strFieldName & " FROM " & strTableName))
    End Function

    ''' <summary>
    ''' The stock movements matching criteria (a condition on the StockVouchers view), in date
    ''' order.
    ''' </summary>
    Public Function GetStockVouchers(ByVal criteria As String) As Reports.Collection.StockVoucherCollection
        Dim sql As String = "SELECT StockItemID, VoucherDate, ActualQty, Rate, Amount, TrackingNumber FROM StockVouchers"
        If Not String.IsNullOrEmpty(criteria) Then sql &= " WHERE " & criteria
        Dim result As New Reports.Collection.StockVoucherCollection
        For Each row As DataRow In cDBMisc.GetDataTableSQL(sql & " ORDER BY VoucherDate").Rows
            Dim sv As New Reports.Collection.StockVoucher
            sv.StockItemID = CInt(CheckNullDecimal(row("StockItemID")))
            If Not IsDBNull(row("VoucherDate")) Then sv.VoucherDate = CDate(row("VoucherDate"))
            sv.ActualQty = CheckNullDecimal(row("ActualQty"))
            sv.Rate = CheckNullDecimal(row("Rate"))
            sv.Amount = CheckNullDecimal(row("Amount"))
            sv.TrackingNumber = CheckNullString(row("TrackingNumber"))
            result.Add(sv)
        Next
        Return result
    End Function

    ''' <summary>
    ''' What a screen does with an error it caught: logs it and shows its message.
    ''' </summary>
    Public Sub HandleException(ByVal ex As Exception)
        If LogManager.Log IsNot Nothing Then LogManager.Log.Error(ex.Message, ex)
        ShowErrorMessage(ex)
    End Sub

    Public Sub LogStatus(ByVal source As String, ByVal message As String, ByVal level As Integer)
        If LogManager.Log IsNot Nothing Then LogManager.Log.Error(source & ": " & message)
    End Sub
#End Region

#Region " Windows "
    ''' <summary>
    ''' Raised to open a window by its window ID (WID); the program's main window handles it.
    ''' </summary>
    Public Event WindowRequested(ByVal WID As String, ByVal fromMenu As Boolean)

    Public Sub Goto_WindowID(ByVal WID As String)
        RaiseEvent WindowRequested(WID, False)
    End Sub

    Public Sub Goto_WindowIDMenu(ByVal WID As String)
        RaiseEvent WindowRequested(WID, True)
    End Sub

    ''' <summary>
    ''' Closes a form unless it is already gone.
    ''' </summary>
    Public Sub SafeClose(ByVal frm As Form)
        If frm IsNot Nothing AndAlso Not frm.IsDisposed Then frm.Close()
    End Sub
#End Region

#Region " Text "
    Public Function Quote(ByVal text As String) As String
        Return "'" & Replace(text, "'", "''") & "'"
    End Function

    ''' <summary>
    ''' True when value equals one of the items.
    ''' </summary>
    Public Function InList(ByVal value As Object, ByVal ParamArray items() As Object) As Boolean
        For Each item As Object In items
            If Object.Equals(value, item) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' The 1-based position of search in text, 0 when absent.
    ''' </summary>
    Public Function At(ByVal search As String, ByVal text As String) As Integer
        Return InStr(text, search, CompareMethod.Binary)
    End Function

    Public Function Contains(ByVal text As String, ByVal search As String) As Boolean
        Return text IsNot Nothing AndAlso text.IndexOf(search, StringComparison.Ordinal) >= 0
    End Function

    ''' <summary>
    ''' The format of dates written into SQL text: ISO (yyyy-MM-dd), which the server reads the
    ''' same in every culture; "t" gives the time format.
    ''' </summary>
    Public Function GetSysFormat(ByVal kind As String) As String
        If String.Equals(kind, "t", StringComparison.OrdinalIgnoreCase) Then Return "HH:mm:ss"
        Return "yyyy-MM-dd"
    End Function

    Public Function Date_Str(ByVal value As Object) As String
        Return Format(CDate(value), "dd-MMM-yyyy HH:mm")
    End Function

    Public Function Time_Str(ByVal value As Date) As String
        Return Format(value, "HH:mm")
    End Function

    ''' <summary>
    ''' The time shifted by bias minutes.
    ''' </summary>
    Public Function Short_Time_Str(ByVal value As Date, ByVal bias As Double) As String
        Return Format(value.AddMinutes(bias), "HH:mm")
    End Function

    ''' <summary>
    ''' Now, with today's date also returned through currentDate.
    ''' </summary>
    Public Function Get_Current_Time(ByRef currentDate As Date) As Date
        currentDate = Today
        Return Now
    End Function

    ''' <summary>
    ''' The value of the element name inside an XML fragment made by XMLSetProperty; "" when it
    ''' is absent.
    ''' </summary>
    Public Function XMLGrabProperty(ByVal xml As String, ByVal name As String) As String
        Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(If(xml, ""), "<" & name & ">(.*?)</" & name & ">", System.Text.RegularExpressions.RegexOptions.Singleline)
        If Not m.Success Then Return ""
        Return System.Net.WebUtility.HtmlDecode(m.Groups(1).Value)
    End Function

    Public Function XMLSetProperty(ByVal name As String, ByVal value As Object) As String
        Return "<" & name & ">" & System.Net.WebUtility.HtmlEncode(CheckNullString(value)) & "</" & name & ">"
    End Function

    ''' <summary>
    ''' The stored form of a secret under a key: the Base64 HMAC-SHA256 of the text, so equal
    ''' inputs give equal stored values.
    ''' </summary>
    Public Function Encrypt(ByVal text As String, ByVal key As String) As String
        Using hmac As New System.Security.Cryptography.HMACSHA256(System.Text.Encoding.UTF8.GetBytes(key))
            Return Convert.ToBase64String(hmac.ComputeHash(System.Text.Encoding.UTF8.GetBytes(If(text, ""))))
        End Using
    End Function

    Public Function EncryptDecrypt(ByVal text As String, ByVal key As String) As String
        Return Encrypt(text, key)
    End Function
#End Region

End Module
