''' <summary>
''' The state the classic reports share: the company database connection, whether the report
''' options changed since the grid was built, the defaults the last report's options set (cost
''' centre, currency, ledger and transaction filters), and the resource string lookup.
''' </summary>
Public Module ReportGlobals

    ''' <summary>The program's main window, as the report windows reach it.</summary>
    Public ReadOnly Property mdi_belmevel() As MDIHELPER
        Get
            Return MDIHELPER.GetMDIParent()
        End Get
    End Property

    ''' <summary>The ADO connection to the open company's database.</summary>
    Public ReadOnly Property gMainConn() As ADODB.Connection
        Get
            Return BELMEVELConnection.belmevelDBconn
        End Get
    End Property

    ''' <summary>The ADO connection string of the open company's database.</summary>
    Public ReadOnly Property mstrConnectionString() As String
        Get
            Return gCon.GetConnectionString
        End Get
    End Property

    ''' <summary>What the reports' SQL wraps a quoted date in; the server reads the quoted date
    ''' as it is.</summary>
    Public Const mstrDateFunction As String = ""

    ''' <summary>A database value as a date, a whole number or an amount; Null gives the type's empty value.</summary>
    Public Function GetDBDate(ByVal value As Object) As Date
        If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
        Return CDate(value)
    End Function

    Public Function GetDBInt(ByVal value As Object) As Integer
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        Return CInt(value)
    End Function

    Public Function GetDBCur(ByVal value As Object) As Decimal
        If value Is Nothing OrElse IsDBNull(value) Then Return 0D
        Return CDec(value)
    End Function

    ''' <summary>The last day of the month the date falls in.</summary>
    Public Function LastDayOfMonth(ByVal d As Date) As Date
        Return New Date(d.Year, d.Month, Date.DaysInMonth(d.Year, d.Month))
    End Function

    ''' <summary>The recordset the reports open their one-off look-ups in.</summary>
    Public gRset As New ADODB.Recordset

    ''' <summary>The logged-in user's name.</summary>
    Public ReadOnly Property gUsername() As String
        Get
            Return gUser.FullName
        End Get
    End Property

    ''' <summary>True when the report options changed and the grid must be rebuilt.</summary>
    Public Change As Boolean

    Public gDefCostCenter As Object
    Public gDefCurrency As Object
    Public strLedgerXml As Object
    Public strTransFilterXml As Object

    ''' <summary>The value a Byte option resets to.</summary>
    Public Const tStr As Byte = 0

    ''' <summary>The scale factor keys the options store (default, thousands, lakhs, millions,
    ''' crores) and, at the same index, the factor each divides the amounts by.</summary>
    Public ReadOnly ScaleFactorArray As New ArrayList(New Integer() {0, 1, 2, 3, 4})
    Public ReadOnly ScaleFactorList As Decimal() = {1D, 1000D, 100000D, 1000000D, 10000000D}

    ''' <summary>The number of rows the query returns on the company database.</summary>
    Public Function GetRecordCount(ByVal sql As String) As Integer
        Return New DBMisc().GetDataTableSQL(sql).Rows.Count
    End Function

    ''' <summary>The columns of table's rows that meet the condition (no condition: all rows).
    ''' top limits the rows (0: no limit).</summary>
    Public Function SelectDataTable(ByVal top As Integer, ByVal columns As String, ByVal table As String, Optional ByVal condition As String = "") As DataTable
        Dim sql As String = "SELECT " & If(top > 0, "TOP " & top & " ", "") & columns & " FROM " & table
        If condition <> "" Then sql &= " WHERE " & condition
        Return New DBMisc().GetDataTableSQL(sql)
    End Function

    ''' <summary>A reader over the query's rows on the company database (sorted by orderBy when
    ''' given); closing it closes its connection.</summary>
    Public Function GetRecordsDR(ByVal sql As String, Optional ByVal orderBy As String = "") As SqlClient.SqlDataReader
        Dim cn As New SqlClient.SqlConnection(SqlClientConnectionString(GetDatabase()))
        cn.Open()
        If orderBy <> "" Then sql &= " ORDER BY " & orderBy
        Return New SqlClient.SqlCommand(sql, cn).ExecuteReader(CommandBehavior.CloseConnection)
    End Function

    ''' <summary>Gives every other row of the grid the light row colour.</summary>
    Public Sub updateBackColor(ByVal grid As GridExtensions.BaseGrid)
        grid.BackColorAlternate = ColorGhostWhite
    End Sub

    ''' <summary>Makes the period the reports cover (App.DTFrom, App.DTTo) the report's own from and
    ''' to dates; dates left empty keep the period as it is.</summary>
    Public Sub ExpandDTFromPeriod(ByVal periodID As Object, ByVal fromDate As Object, ByVal toDate As Object)
        If IsDate(fromDate) Then App.DTFrom = CDate(fromDate)
        If IsDate(toDate) Then App.DTTo = CDate(toDate)
    End Sub

    ''' <summary>The string resource numbered id ("STR" &amp; id in the project's resources);
    ''' Nothing when there is none.</summary>
    Public Function ResString(ByVal id As Integer, Optional ByVal language As Integer = 0) As String
        Return My.Resources.Resources.ResourceManager.GetString("STR" & id)
    End Function

    ''' <summary>The short name (symbol) of the company's base currency, shown in amount captions.</summary>
    Public ReadOnly Property gCurrencyShortName() As String
        Get
            Return License.BaseCurrency
        End Get
    End Property

    ''' <summary>The pattern the reports show dates in: the machine's short date pattern.</summary>
    Public ReadOnly Property gDateFormat() As String
        Get
            Return Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        End Get
    End Property

    ''' <summary>The number format of amounts in the currency currencyID: the base currency's symbol before the amount.</summary>
    Public Function GetCurrencyFormat(ByVal currencyID As Integer) As String
        Return gCurrencyShortName & " #,##0.00"
    End Function

    ''' <summary>The recordset a grid cell keeps in its Tag.</summary>
    Public Function ConvertStringRecordSet(ByVal tag As Object) As ADODB.Recordset
        Return CType(tag, ADODB.Recordset)
    End Function

    ''' <summary>The recordset the reports read a ledger's name through.</summary>
    Public gRsetLedger As New ADODB.Recordset

    ''' <summary>The height of a report grid's rows, in pixels.</summary>
    Public Const ROW_HEIGHT As Integer = 18

    ''' <summary>Shows the wait (or the default) cursor over the window.</summary>
    Public Sub SetCursor(ByVal cursor As enumCursor, ByVal frm As Form)
        frm.Cursor = If(cursor = enumCursor.wait, Cursors.WaitCursor, Cursors.Default)
    End Sub

    ''' <summary>A run of count spaces, put between parts of a title.</summary>
    Public Function EmptySpace(ByVal count As Integer) As String
        Return Space(count)
    End Function

    ''' <summary>The ADO connection the reports' own queries run on: the open company's.</summary>
    Public Function GetAdoConnection() As ADODB.Connection
        Return gMainConn
    End Function

    ''' <summary>The text with every tag replaced by value (the temporary-table prefix in a query: %tName or %tName% becomes valueName).</summary>
    Public Function ReplaceTag(ByVal text As String, ByVal tag As String, ByVal value As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(text, System.Text.RegularExpressions.Regex.Escape(tag) & "(\w+)%?", value & "$1")
    End Function

    ''' <summary>The prefix of the report tables made for this session (Voucher, Cancelledvch, VchType).
    ''' Guess: "tmp".</summary>
    Public Function GetTempPrefix() As String
        Return "tmp"
    End Function

    ''' <summary>Reads into obj the object saved (binary serialized) in fileName, e.g. a report's options.</summary>
    Public Sub DeserializeObject(Of T)(ByRef obj As T, ByVal fileName As String)
        Using stream As New IO.FileStream(fileName, IO.FileMode.Open, IO.FileAccess.Read)
            obj = CType(New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Deserialize(stream), T)
        End Using
    End Sub

End Module
