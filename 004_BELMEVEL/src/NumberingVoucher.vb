Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Text.RegularExpressions


''' <summary>
''' Voucher numbering helper. It implements IDisposable so it can be used in a Using block.
''' </summary>
Public Class NumberingVoucher
    Implements IDisposable

#Region "DB Connection"

    Private cnOLE As OleDbConnection
    Private cnSQL As SqlConnection
    Private mConnectionString As String
    Private mIsSQLServer As Boolean

    Public Sub New()
    End Sub

    Public Sub New(ByVal TargetConnectionString As String, Optional ByVal IsSQL As Boolean = False)
        ConnectionString = TargetConnectionString
        IsSQLServer = IsSQL
    End Sub

    Private Property ConnectionString() As String
        Get
            ' Both branches return CurrentCompany.GetConnectionString, so a value passed to the
            ' setter does not change what is read.
            If IsSQLServer = False Then
                Return CurrentCompany.GetConnectionString
            Else
                Return CurrentCompany.GetConnectionString
            End If

        End Get
        Set(ByVal value As String)
            mConnectionString = value
        End Set
    End Property

    Private Property IsSQLServer() As Boolean
        Get
            Return mIsSQLServer
        End Get
        Set(ByVal value As Boolean)
            mIsSQLServer = value
        End Set
    End Property

    ''' <summary>
    ''' Strips a Provider=... clause that starts the string or follows a ';', up to and including
    ''' the next ';' or the end, ignoring case. "Provider=P;Data Source=d;" gives "Data Source=d;",
    ''' and "Data Source=d;Provider=P" gives "Data Source=d;". A key such as "MyProvider=" is kept
    ''' because the lookbehind needs the start or a ';' right before it. A provider value holding a
    ''' ';' is cut at that ';'.
    ''' </summary>
    Private Function RemoveProvider(ByVal connectionString As String) As String
        ' Removes the Provider part from the connection string
        ' strip out "Provider" clause from connection string
        Dim exp As String
        ' build regular expression used to strip provider from connection string
        exp = "((?<=^)|(?<=;))\s*" + "Provider" + "\s*=.*?(;|$)"
        ' strip out "Provider" clause from connection string
        Return Regex.Replace(connectionString, exp, "", RegexOptions.IgnoreCase)
    End Function
#End Region

#Region "Sub for Renumber the Vouchers...! New Version "

    Public Sub ReNumberVoucherWhenVoucherDeleted(ByVal vouchersID As Integer)
        'This method should work only when user deletes voucher.
        RenumberLaterVouchers(vouchersID, vouchersID)
    End Sub

    Public Sub ReNumberVoucherWhenVoucherInsert(ByVal vouchersID As Integer)
        'This method should work only when user is Inserting voucher.

        'call this method when user is inserting new voucher
        'ie : in Voucher base form set suitable voucher date and vouchertype after the SetFormLanguage method.
        RenumberLaterVouchers(vouchersID, 0)
    End Sub

    ''' <summary>
    ''' Gives the vouchers of the voucher's type that come after it (date order) the numbers of
    ''' their places; leftOut (the voucher being deleted) is not counted.
    ''' </summary>
    Private Sub RenumberLaterVouchers(ByVal vouchersID As Integer, ByVal leftOut As Integer)
        Dim v As DataTable = getDatatable("SELECT VoucherTypesID, VoucherDate FROM Vouchers WHERE VouchersID = @p0", vouchersID)
        If v.Rows.Count = 0 Then Exit Sub
        For Each later As DataRow In getDatatable("SELECT VouchersID, VoucherDate FROM Vouchers WHERE VoucherTypesID = @p0 AND VouchersID <> @p3 AND (VoucherDate > @p1 OR (VoucherDate = @p1 AND VouchersID > @p2)) ORDER BY VoucherDate, VouchersID",
                                                  v.Rows(0)("VoucherTypesID"), v.Rows(0)("VoucherDate"), vouchersID, leftOut).Rows
            ExecuteNonQuery("UPDATE Vouchers SET VoucherNumber = @p0 WHERE VouchersID = @p1",
                            NumberAt(CDate(later("VoucherDate")), CInt(v.Rows(0)("VoucherTypesID")), CInt(later("VouchersID")), leftOut), later("VouchersID"))
        Next
    End Sub

    ''' <summary>
    ''' The number of the voucher (vouchersID; Integer.MaxValue for a new one) of the type dated
    ''' voucherDate: the type's starting number plus the count of its vouchers before it in date
    ''' order since the numbering last restarted (VoucherRestartNumbering: its latest RestartFrom
    ''' on or before the date, StartingNo when a number, else 1), between the prefix and suffix of
    ''' the type that apply on the date (VoucherPrefix, VoucherSuffix: the latest RestartFrom on or
    ''' before it, or one with none). leftOut is not counted.
    ''' </summary>
    Private Function NumberAt(ByVal voucherDate As Date, ByVal voucherTypeID As Integer, ByVal vouchersID As Integer, Optional ByVal leftOut As Integer = 0) As String
        Dim day As Date = voucherDate.Date
        Dim start As Integer = 1
        Dim since As Object = DBNull.Value
        Dim restart As DataTable = getDatatable("SELECT TOP 1 RestartFrom, StartingNo FROM VoucherRestartNumbering WHERE VTypeID = @p0 AND RestartFrom < @p1 ORDER BY RestartFrom DESC, ID DESC", voucherTypeID, day.AddDays(1))
        If restart.Rows.Count > 0 Then
            since = CDate(restart.Rows(0)("RestartFrom")).Date
            If IsNumeric(restart.Rows(0)("StartingNo")) Then start = CInt(restart.Rows(0)("StartingNo"))
        End If
        Dim before As Object = getDatatable("SELECT COUNT(*) FROM Vouchers WHERE VoucherTypesID = @p0 AND VouchersID <> @p3 AND (@p4 IS NULL OR VoucherDate >= @p4) AND (VoucherDate < @p1 OR (VoucherDate < @p2 AND VouchersID < @p5))",
                                            voucherTypeID, day, day.AddDays(1), leftOut, since, vouchersID).Rows(0)(0)
        Return Particulars("VoucherPrefix", voucherTypeID, day) & (start + CInt(before)).ToString() & Particulars("VoucherSuffix", voucherTypeID, day)
    End Function

    ''' <summary>The prefix or suffix (table) of the voucher type that applies on the day; "" when none.</summary>
    Private Function Particulars(ByVal table As String, ByVal voucherTypeID As Integer, ByVal day As Date) As String
        Dim rows As DataTable = getDatatable("SELECT TOP 1 Particulars FROM " & table & " WHERE VTypeID = @p0 AND (RestartFrom IS NULL OR RestartFrom < @p1) ORDER BY RestartFrom DESC", voucherTypeID, day.AddDays(1))
        If rows.Rows.Count = 0 Then Return String.Empty
        Return CheckNullString(rows.Rows(0)(0))
    End Function

    Private Function setNewlyInsertedVoucherNumber(ByVal vouchersID As Integer) As Decimal
        'This method is going to reset the Voucher Number only in vouchers table for every vouchertypeID.
        '           - This should be suitable for now.

    End Function
#End Region

#Region "SetPrefixPadleftSuffix for Reset Voucher Number and Her Ex_Voucher Number"

    'To Reset the Voucher Number when Payroll Scheduler is ON
    ''' <summary>
    ''' Numbers the vouchers of a voucher type (0: of every type) afresh, in date order, from the
    ''' type's beginning number, each padded to its width of number between its prefix and suffix.
    ''' </summary>
    Public Sub setPrefixPadleftSuffixAndVoucherNumbers(Optional ByVal iVoucherTypeID As Integer = 0)
        For Each vt As DataRow In getDatatable("SELECT VoucherTypesID, Prefix, Suffix, WidthOfNumber, BeginningNumber FROM VoucherTypes WHERE VoucherTypesID = @p0 OR @p0 = 0", iVoucherTypeID).Rows
            Dim number As Integer = CInt(CheckNullDecimal(vt("BeginningNumber")))
            For Each v As DataRow In getDatatable("SELECT VouchersID FROM Vouchers WHERE VoucherTypesID = @p0 ORDER BY VoucherDate, VouchersID", vt("VoucherTypesID")).Rows
                ExecuteNonQuery("UPDATE Vouchers SET VoucherNumber = @p0 WHERE VouchersID = @p1",
                                CheckNullString(vt("Prefix")) & number.ToString.PadLeft(CInt(CheckNullDecimal(vt("WidthOfNumber"))), "0"c) & CheckNullString(vt("Suffix")), v("VouchersID"))
                number += 1
            Next
        Next
    End Sub
   
    Private Function DataExist(ByVal VoucherTypeID As Integer) As Boolean
    End Function

    Public Sub setPrefixPadleftSuffix(Optional ByVal iVoucherTypeID As Integer = 0)
    End Sub

#Region "resetVoucherNumberDetails while Performing Transaction"

    Public Sub resetVoucherNumberDetailsWhileImport()
        '    ' Sets Voucher Number Details after Export Operation  --- after Voucher Export into other RENTALLY.
    End Sub

    ''' <summary>
    ''' Obsolete makes any call to this method raise a compiler warning.
    ''' </summary>
    <Obsolete()> _
    Private Sub resetVoucherNumberDetailsWhileImportOLD_VoucherNumberchange()

    End Sub
#End Region


#End Region

#Region "SetPrefixPadleftSuffix for Updating Database"

    Public Sub setPrefixPadleftSuffixWhileUpdatingDatabase(Optional ByVal iVoucherTypeID As Integer = 0)
    End Sub

#End Region


#Region "private Method which Opens Recordset of the given query and returns the DataTable"

    Private Function getDatatable(ByVal sSQL As String, ByVal ParamArray values() As Object) As DataTable

        Dim wdtDatatable As DataTable
        Try
            wdtDatatable = New DataTable
            Using da As New SqlDataAdapter(NewCommand(sSQL, values))
                da.Fill(wdtDatatable)
            End Using
        Catch ex As Exception
        End Try


        Return wdtDatatable
    End Function

#End Region

    Private Sub ExecuteNonQuery(ByVal queryString As String, ByVal ParamArray values() As Object)
        Dim cmd As SqlCommand = NewCommand(queryString, values)
        If cmd.Connection.State <> ConnectionState.Open Then cmd.Connection.Open()
        cmd.ExecuteNonQuery()
    End Sub
    Private Function ExecuteScalar(ByVal queryString As String) As Object

    End Function

    ''' <summary>
    ''' A command on the company database (the connection string without its ADO provider);
    ''' values fill @p0, @p1, ... in order.
    ''' </summary>
    Private Function NewCommand(ByVal queryString As String, ByVal values() As Object) As SqlCommand
        If cnSQL Is Nothing Then cnSQL = New SqlConnection(RemoveProvider(ConnectionString))
        Dim cmd As New SqlCommand(queryString, cnSQL)
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, values(i))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' To Get New Voucher Number Of  VoucherType ID and Voucher Date
    ''' </summary>
    ''' <param name="VoucherDate"></param>
    ''' <param name="VoucherTypeID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Shared Function GetNewVoucherNumber(ByVal VoucherDate As Date, ByVal VoucherTypeID As Integer) As String
        Return GetVoucherNumber(VoucherDate, VoucherTypeID)
    End Function 'GetNewVoucherNumber

    ''' <summary>
    ''' To Get Voucher Number Of Particular VoucherType , Voucher Date and Voucher ID
    ''' </summary>
    ''' <param name="VoucherDate"></param>
    ''' <param name="VoucherTypeID"></param>
    ''' <param name="VoucherID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Shared Function GetNewVoucherNumber(ByVal VoucherDate As Date, ByVal VoucherTypeID As Integer, ByVal VoucherID As Integer) As String
        Return GetVoucherNumber(VoucherDate, VoucherTypeID, VoucherID)
    End Function 'GetNewVoucherNumber

    Public Overloads Shared Function GetNewVoucherNumber(ByVal VoucherDate As Date, ByVal VoucherTypeID As Integer, ByVal VoucherID As Integer, ByVal editModeVoucherDate As Date) As String
        Return GetVoucherNumber(VoucherDate, VoucherTypeID, VoucherID, editModeVoucherDate)
    End Function

    ''' <summary>
    ''' VoucherID defaults to -1. editModeVoucherDate defaults to Nothing, which for a Date is
    ''' Date.MinValue rather than a null.
    ''' </summary>
    Private Shared Function GetVoucherNumber(ByVal VoucherDate As Date, ByVal VoucherTypeID As Integer, Optional ByVal VoucherID As Integer = -1, Optional ByVal editModeVoucherDate As Date = Nothing) As String
        Using numbering As New NumberingVoucher()
            Return numbering.NumberAt(VoucherDate, VoucherTypeID, If(VoucherID > 0, VoucherID, Integer.MaxValue))
        End Using
    End Function 'GetVoucherNumber


    Public Sub Dispose() Implements IDisposable.Dispose
        If cnSQL IsNot Nothing Then cnSQL.Dispose()
    End Sub

    ''' <summary>
    ''' GetVoucherNumberSingleUser
    ''' </summary>
    ''' <param name="VoucherDate"></param>
    ''' <param name="VoucherTypeID"></param>
    ''' <param name="PreviousVoucherDate"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsLastVoucherForSingleUser(ByVal VoucherDate As Date, ByVal VoucherTypeID As Integer, ByVal PreviousVoucherDate As Date) As Boolean

        Dim strDate As String
      
    End Function


    ''' <summary>
    ''' Get Last Voucher No For single user
    ''' </summary>
    ''' <param name="VoucherTypeID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetLastVoucherNumberForVoucherType(ByVal VoucherTypeID As Integer) As Integer

    End Function


    Private Function GetLastSavedVoucherIDForVoucherDate(ByVal voucherDate As Date, ByVal VoucherTypeID As Integer) As Integer
    End Function

    
End Class
