' Carries a company from one period's database into the next. UpdateAllOpeningBalances inserts the
' ledgers and stock items the new database lacks, matched by name, then sets their opening figures
' from the old period's closing figures. New opens a SqlConnection to each database and keeps both
' until Dispose, and every query on them goes through Query with values bound as @p0, @p1 and so
' on. Each of the three steps raises Progress once. The file also declares sort-order and
' repeat-style enums and two address-and-return parameter interfaces.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports ADODB
Imports Microsoft.Win32

Imports BELMEVEL.Accounts
Imports BELMEVEL.Accounts.Transaction
Imports BELMEVEL.Accounts.Transaction.ObjVoucher.AddVoucher
Imports BELMEVEL.Accounts.Transaction.GST
Imports BELMEVEL.Core
Imports BELMEVEL.Core.Enums
Imports BELMEVEL.Core.Extension
Imports BELMEVEL.Core.Publics
Imports BELMEVEL.Core.UtilityFunctions
Imports BELMEVEL.Core.Validations
Imports BELMEVEL.Data
Imports BELMEVEL.Data.SQLInjection
Imports BELMEVEL.Data.SQLServer
Imports BELMEVEL.Globals
Imports BELMEVEL.Service
Imports BELMEVEL.Service.SmartList
Imports BELMEVEL.Web
Imports BELMEVELSecurity
Imports DRADEREL

#Region "Year End Proecess Code"
''' <summary>
''' UpdateMasterRecords is private, so only UpdateAllOpeningBalances inserts missing masters; the
''' two public opening-balance steps called alone update only names already in the new database.
''' </summary>
<Serializable()> _
Public Class YearEndProcess
    Implements IYearEndProcess
    ''' <summary>
    ''' Carries no arguments; listeners count raises against MaximumSteps to follow a run.
    ''' </summary>
    Public Event Progress()
    Private _sourceConnection As IDbConnection
    Private _destinationConnection As ADODB.Connection
    Private _destinationDatabase As String
    Private _sourceDatabase As String
    Private IsDatabaseExists As Boolean
    Private iSourceConnection As Integer
    Private iDestinationConnection As Integer
    Public IsAuthenticated As Integer
    Public MaximumSteps As Integer
    ''' <summary>
    ''' Query casts this to SqlClient.SqlConnection and never opens it, so a replacement must be an
    ''' open SqlConnection.
    ''' </summary>
    Public Property SourceConnection() As IDbConnection Implements IYearEndProcess.SourceConnection
        Get
            Return _sourceConnection
        End Get
        Set(ByVal Value As IDbConnection)
            _sourceConnection = Value
        End Set
    End Property
    ''' <summary>The new period's company database the balances are written to.</summary>
    Private _destination As SqlClient.SqlConnection


    Public Property DestinationConnection() As ADODB.ConnectionClass Implements IYearEndProcess.DestinationConnection

        Get
            Return CType(_destinationConnection, ADODB.ConnectionClass)
        End Get
        Set(ByVal Value As ADODB.ConnectionClass)
            _destinationConnection = Value
        End Set
    End Property
    ''' <summary>
    ''' Opens both connections from the database names through SqlClientConnectionString; a failed
    ''' open throws out of New, and both stay open until Dispose.
    ''' </summary>
    Public Sub New(ByVal sourceDatabase As String, ByVal destinationDatabase As String)
        _sourceDatabase = sourceDatabase
        _destinationDatabase = destinationDatabase
        _sourceConnection = New SqlClient.SqlConnection(SqlClientConnectionString(sourceDatabase))
        _sourceConnection.Open()
        _destination = New SqlClient.SqlConnection(SqlClientConnectionString(destinationDatabase))
        _destination.Open()
        ' Three, as UpdateMasterRecords, UpdateLedgerOpeningBalances and
        ' UpdateStockItemOpeningBalances each raise Progress once.
        MaximumSteps = 3
    End Sub

    ''' <summary>The rows sql (values as @p0, @p1, ...) gives on connection cn.</summary>
    Private Shared Function Query(ByVal cn As IDbConnection, ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim dt As New DataTable
        ' The cast throws InvalidCastException for any IDbConnection that is not a
        ' SqlClient.SqlConnection.
        Using cmd As New SqlClient.SqlCommand(sql, CType(cn, SqlClient.SqlConnection))
            For i As Integer = 0 To values.Length - 1
                ' Names follow argument position, so the third value binds to @p2; AddWithValue
                ' takes the SQL type from each value, and a DBNull copied from a source row goes
                ' in as NULL.
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            ' INSERT and UPDATE statements also run through ExecuteReader; with no result set the
            ' table comes back empty, and those callers ignore it.
            dt.Load(cmd.ExecuteReader())
        End Using
        Return dt
    End Function


    Private Sub CreateDatabase(ByVal SourceDBNameSQL As String, ByVal DestinationDBNameSQL As String, ByVal sPath As String)

    End Sub

    Private Sub SetSummariesForStockSummary()

    End Sub
    Private Sub GetClosingStockValueStockSummary(ByVal endDate As Date)

    End Sub

    Private Sub UpdateStockItemRows()

    End Sub

    Private Sub UpdateBatchRows(ByVal StockItemName As String)

    End Sub

    Private Sub UpdateExpiryDateASPerGodownBatch(ByVal StockItemID As Integer, ByVal GodownID As Integer, ByVal BatchName As String)

    End Sub

    Private Sub UpdateManufacturingDateASPerGodownBatch(ByVal StockItemID As Integer, ByVal GodownID As Integer, ByVal BatchName As String)

    End Sub
    Private Sub UpdateSerialNumbers(ByVal StockItemID As Integer, ByVal BatchName As String, ByVal GodownID As Integer, ByVal BatchID As Integer)

    End Sub

    Private Sub UpdateStockValuationDetailsTable(ByVal StockItemID As Integer, ByVal BatchName As String, ByVal GodownID As Integer)

    End Sub

#Region "GroupingMethod"
    Private Function GetLedgerID(ByVal text As String) As Integer

    End Function


    Private Function GetLedgerMatchText(ByVal LedgerID As Integer) As String

    End Function

    Private Function GetStockItemID(ByVal text As String) As Integer

    End Function
#End Region


#Region "Update Opening Balances"


    ''' <summary>Each stock item of the new period opens with the closing stock of the last (quantity, average rate, value).</summary>
    Public Sub UpdateStockItemOpeningBalances() Implements IYearEndProcess.UpdateStockItemOpeningBalances
        ' The figures come from ReportsCore.modDeclare.GetStockBalances with Date.MinValue for
        ' both dates, not from _sourceConnection; each row must have Name, ClosingQty, Rate and
        ' ClosingValue columns.
        For Each r As DataRow In ReportsCore.modDeclare.GetStockBalances(Date.MinValue, Date.MinValue).Rows
            ' Matches on Name: an item absent from the new tblStockItem changes nothing and raises
            ' no error, and if two source rows share a name the later one's figures stay.
            Query(_destination, "UPDATE tblStockItem SET Openingbalance = @p0, Openingrate = @p1, Openingvalue = @p2 WHERE Name = @p3", r("ClosingQty"), r("Rate"), r("ClosingValue"), r("Name"))
        Next
        RaiseEvent Progress()
    End Sub
#End Region

#Region "Constructor"

#Region "Data Functions"
    ''' <summary>
    ''' Closes the two SqlConnections New opened; the Nothing checks cover a connection never set.
    ''' </summary>
    Public Sub Dispose() Implements IYearEndProcess.Dispose
        If _sourceConnection IsNot Nothing Then _sourceConnection.Dispose()
        If _destination IsNot Nothing Then _destination.Dispose()
    End Sub

#End Region

#End Region

#Region "Update all Opeing balances"
    ''' <summary>The new period gets the last one's ledgers and stock items (those it lacks), and their closing balances as its opening balances.</summary>
    Public Sub UpdateAllOpeningBalances() Implements IYearEndProcess.UpdateAllOpeningBalances
        ' UpdateMasterRecords must run first: it inserts the missing ledgers and stock items, so
        ' the two UPDATE ... WHERE Name steps after it find a row for each source name.
        UpdateMasterRecords()
        UpdateLedgerOpeningBalances()
        UpdateStockItemOpeningBalances()
    End Sub
#End Region

#Region "Update Exciseledgers for Exciseableitem"

#End Region

#Region "UpdateFeatures"
    Private Function hasExciseDetails() As Boolean

    End Function
    Private Sub UpdateExciseDetails()


    End Sub
    Private Sub UpdateExciseDetailsIfDataExist()

    End Sub

    Public Sub UpdateFeatures() Implements IYearEndProcess.UpdateFeatures


    End Sub


    Private Sub UpdateStandardRate(ByVal CurrentDate As Date)

    End Sub
#Region "UpdatePriceList"
    Private Sub UpdatePriceList()

    End Sub
#End Region

#End Region

#Region "Update Ledger Opening Balances"
    ''' <summary>Each ledger of the new period opens with the closing balance of the last: its opening balance (BalanceType 1 = Cr, as the ledger screen keeps it) and the lines of the live vouchers (debit positive).</summary>
    Public Sub UpdateLedgerOpeningBalances() Implements IYearEndProcess.UpdateLedgerOpeningBalances
        ' Builds each source ledger's closing figure: the opening balance, negated when
        ' BalanceType is 1, plus every allocation of a voucher neither cancelled nor optional,
        ' added when DeemedPositive is 1 and subtracted otherwise; ISNULL makes a missing opening
        ' or a ledger with no allocations count as 0. Example: opening 500 with BalanceType 1
        ' gives -500, allocations of 200 (DeemedPositive 1) and 100 (DeemedPositive 0) add 100, so
        ' Closing is -400.
        For Each r As DataRow In Query(_sourceConnection, "SELECT l.Name, CASE WHEN l.BalanceType = 1 THEN -ISNULL(l.OpeningBalance, 0) ELSE ISNULL(l.OpeningBalance, 0) END + ISNULL((SELECT SUM(CASE WHEN a.DeemedPositive = 1 THEN a.Amount ELSE -a.Amount END) " &
                                       "FROM AccountingAllocations a INNER JOIN Vouchers v ON v.VouchersID = a.VouchersID WHERE a.LedgerID = l.ID AND v.IsCancelled = 0 AND v.IsOptional = 0), 0) AS Closing FROM LEDGER l").Rows
            ' Splits the signed figure back into amount and side: -400 is stored as 400 with
            ' BalanceType 1, 250 as 250 with BalanceType 0, and 0 as 0 with BalanceType 0; a name
            ' missing from the new LEDGER table updates nothing.
            Query(_destination, "UPDATE LEDGER SET OpeningBalance = @p0, BalanceType = @p1 WHERE Name = @p2", Math.Abs(CDec(r("Closing"))), If(CDec(r("Closing")) < 0, 1, 0), r("Name"))
        Next
        RaiseEvent Progress()
    End Sub
#End Region

#Region "BillwiseDetail"
    Private Function GetBillType(ByVal TableName As String, ByVal LedgerID As Integer, ByVal Name As String) As Byte

    End Function


    Private Sub UpdateStockValuationData()

    End Sub
    Private Sub UpdateBillsForMismatchAmount()


    End Sub

    Private Sub UpdateProfitandLossBalance()

    End Sub

    Private Function GetBillDate(ByVal TableName As String, ByVal LedgerID As Integer, ByVal Name As String, ByVal BillType As Byte) As Date

    End Function
    Private Function GetConversionRate(ByVal TableName As String, ByVal LedgerID As Integer, ByVal Name As String, ByVal BillType As Byte) As Decimal

    End Function
    Private Function GetCreditPeriod(ByVal TableName As String, ByVal LedgerID As Integer, ByVal Name As String, ByVal BillType As Byte) As Date

    End Function
#End Region


#Region "Update MasterRecords"
    Private Function IsDataExits(ByVal TableName As String, ByVal ID As Integer, Optional ByVal text As String = "", Optional ByVal GodownID As Integer = 0) As Boolean


    End Function

    Private Sub UpdateMasterRecords()
        UpdateLedgers()
        UpdateStockItems()
        ' One raise covers both inserts, so a full run counts three steps, not four.
        RaiseEvent Progress()
    End Sub
#End Region
#Region "Update Closing Balanceof Ledgers"
    Public Sub UpdateLedgersClosingBalance()


    End Sub
#End Region

#Region "Update"
    Private Sub UpdateUnitofMeasure()

    End Sub
    Private Sub UpdateCurrency()

    End Sub
    Private Sub UpdateCostCategory()

    End Sub
    Private Sub UpdateCostCentre()

    End Sub
    Private Sub UpdateCostCentreClass()


    End Sub

    Private Sub UpdateGodowns()

    End Sub
    Private Sub UpdateStockCategory()

    End Sub
    Private Sub UpdateStockGroups()


    End Sub
    Private Sub UpdateGroups()

    End Sub
    ''' <summary>The ledgers the new period lacks (by name), under the same group.</summary>
    Private Sub UpdateLedgers()
        ' Destination names are read once and not refreshed after inserts, so two source ledgers
        ' with one name are both inserted; each check scans the whole table, so work grows with
        ' source rows times destination rows.
        Dim existing As DataTable = Query(_destination, "SELECT Name FROM LEDGER")
        For Each r As DataRow In Query(_sourceConnection, "SELECT Name, ParentID FROM LEDGER").Rows
            If existing.Select().Any(Function(x) x("Name").ToString() = r("Name").ToString()) Then Continue For
            ' Only Name and ParentID are copied, ParentID with the source database's value;
            ' opening figures follow in UpdateLedgerOpeningBalances.
            Query(_destination, "INSERT INTO LEDGER (Name, ParentID) VALUES (@p0, @p1)", r("Name"), r("ParentID"))
        Next
    End Sub
    Private Sub UpdateVoucherTypes()

    End Sub

#End Region

#Region "Update stock items"

    ''' <summary>The stock items the new period lacks (by name).</summary>
    Private Sub UpdateStockItems()
        ' Same scheme as UpdateLedgers: names read once, a name match skips the row, and only
        ' Name, Partnumber and Description are inserted, opening figures following in
        ' UpdateStockItemOpeningBalances.
        Dim existing As DataTable = Query(_destination, "SELECT Name FROM tblStockItem")
        For Each r As DataRow In Query(_sourceConnection, "SELECT Name, Partnumber, Description FROM tblStockItem").Rows
            If existing.Select().Any(Function(x) x("Name").ToString() = r("Name").ToString()) Then Continue For
            Query(_destination, "INSERT INTO tblStockItem (Name, Partnumber, Description) VALUES (@p0, @p1, @p2)", r("Name"), r("Partnumber"), r("Description"))
        Next
    End Sub

#End Region

#Region "Auxillary Function"
    Private Function GetBillbyBillClosingBalance() As DataTable

    End Function

#End Region

    Private Function IsOnAccountBillType(ByVal TableName As String, ByVal LedgerID As Integer) As Boolean

    End Function

    Private Function GetTaxClosingBalance() As DataTable

    End Function
    Private Function GetDepreciationLedgerDataTable() As DataTable

    End Function

    Private Function GetDepreciationLedgerDataTableForItTax() As DataTable

    End Function

    Public Sub UpdateDepreciationOpeningValue() Implements IYearEndProcess.UpdateDepreciationOpeningValue


    End Sub

    Private Sub UpdateDepreciationOpeningValueForCompanyAct()

    End Sub

    Private Sub UpdateDepreciationOpeningValueForIncomeTax()


    End Sub

#Region "Update ExchangeRate of LC"

#End Region

#Region "Database Functions"
    Private Sub EmptyTable(ByVal tableName As String, Optional ByVal sSQLWhere As String = "")

    End Sub

    Private Sub Execute(ByVal sSql As String)

    End Sub

#End Region

#Region "Connection String"
    Private Function RemoveProvider(ByVal connectionString As String) As String

    End Function

#End Region


#Region "Get Ledgers"
    Private Function GetLedgers() As DataTable

    End Function
#End Region


#Region " Update ExchangeRate "
    Public Sub UpdateExchangeRate(ByVal isDataExist As Boolean)

    End Sub
#End Region

End Class
#End Region

#Region "Enums"
''' <summary>
''' Trial-balance sort orders by name or amount, each decreasing and increasing, with
''' Default_Renamed at 5.
''' </summary>
Public Enum ESORT_TRIALBALANCE
    ALPHA_DECREASE = 1
    ALPHA_INCREASE = 2
    AMOUNT_DECREASE = 3
    AMOUNT_INCREASE = 4
    Default_Renamed = 5
End Enum
''' <summary>
''' No access modifier, so it is Friend and visible only inside this assembly, unlike the Public
''' enums beside it.
''' </summary>
Enum ESORT_GROUP_PAYMENT
    ALPHA_DECREASE = 1
    ALPHA_INCREASE = 2
    AMOUNT_DECREASE = 3
    AMOUNT_INCREASE = 4
    Default_Renamed = 5
End Enum
''' <summary>
''' None is -1 and Monthly is 0, so an AutoRepeatStyle left at its default zero means Monthly, not
''' None.
''' </summary>
Public Enum AutoRepeatStyle
    None = -1
    Monthly = 0
    Company = 1
    Currency = 2
    Quarterly = 3

    HalfYearly = 4
    Fortnightly = 5
    Weekly = 6
    Daily = 7
    JobProject = 8
    Budget = 9
End Enum
Public Enum ESORT_DAYBOOK
    ALPHA_DECREASE = 1
    ALPHA_INCREASE = 2
    AMOUNT_DECREASE = 3
    AMOUNT_INCREASE = 4
    CURRENCY_DECREASE = 5
    CURRENCY_INCREASE = 6
    Default_Renamed = 7
    SEQUENCE = 8
    VCH_NO_DECREASE = 9
    VCH_NO_INCREASE = 10
End Enum
''' <summary>
''' Values for IParamBillsReceivables.SortingMethod: a decreasing and an increasing member per key,
''' plus Default_Renamed at 7.
''' </summary>
Public Enum ESORT_BILLSRECEIVABLES
    AMOUNT_DECREASE = 1
    AMOUNT_INCREASE = 2
    CURRENCY_DECREASE = 3
    CURRENCY_INCREASE = 4
    DATE_DECREASE = 5
    DATE_INCREASE = 6
    Default_Renamed = 7
    DUE_DECREASE = 8
    DUE_INCREASE = 9
    PARTY_DECREASE = 10
    PARTY_INCREASE = 11
    REF_NO_DECREASE = 12
    REF_NO_INCREASE = 13
End Enum

#End Region

#Region " Class : ParamETDS "
''' <summary>
''' PinCode and Telephone are Integers, so they hold at most 2,147,483,647 and keep no leading
''' zeros.
''' </summary>
Public Interface IParamETDS

    Inherits IDisplayOptions
    Property FlatNo() As Integer
    Property NameOfPremises() As String
    Property RoadOrStreetOrLane() As String
    Property AreaOrLocation() As String
    Property TownOrCityOrDistrict() As String
    Property State() As String
    Property PinCode() As Integer
    Property Telephone() As Integer
    Property EMail() As String
    Property IsChangeInAddress() As Boolean
    Property ChallanDateTill() As Date
    ''' <summary>
    ''' Typed Enums.eFormName here but String in IParamETCS, the only difference between the two
    ''' member lists.
    ''' </summary>
    Property FormName() As Enums.eFormName
    Property Place() As String
    Property DateOfReport() As Date
    Property UpLoadType() As Enums.eUploadTypes
    Property PreviousReturnNo() As String
    Property IsChangeInAddressOfTAN() As Boolean

End Interface

#End Region

#Region "Iparametrer for ETCS"
Public Interface IParamETCS

    Inherits IDisplayOptions
    Property FlatNo() As Integer
    Property NameOfPremises() As String
    Property RoadOrStreetOrLane() As String
    Property AreaOrLocation() As String
    Property TownOrCityOrDistrict() As String
    Property State() As String
    Property PinCode() As Integer
    Property Telephone() As Integer
    Property EMail() As String
    Property IsChangeInAddress() As Boolean
    Property ChallanDateTill() As Date
    Property FormName() As String
    Property Place() As String
    Property DateOfReport() As Date
    Property UpLoadType() As Enums.eUploadTypes
    Property PreviousReturnNo() As String
    Property IsChangeInAddressOfTAN() As Boolean

End Interface

#End Region
