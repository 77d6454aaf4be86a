Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Keeps what a delete takes out of the company, for Restore Deleted Data (011 frmRestoreData):
''' a master's row in TRestoreMasterData under the window whose restore puts it back (listed in
''' TRestoreMaster), a voucher with its lines in TCHBU; each as the XML of its rows, Export 1
''' until it is restored or cleared.
''' </summary>
Public Module DeletedRecords
    ''' <summary>The window whose restore puts kept masters back (011 "frm" + it: frmSmartList).</summary>
    Public Const MastersWindowID As String = "SmartList"

    ''' <summary>The tables of a voucher's rows, each with the condition on its VouchersID (@key).</summary>
    Private ReadOnly VoucherRows As String(,) = {{"Vouchers", "VouchersID = @key"}, {"AccountingAllocations", "VouchersID = @key"},
        {"BillAllocations", "VouchersID = @key"}, {"TaxBillAllocations", "VouchersID = @key"}, {"CategoryAllocations", "VouchersID = @key"},
        {"CostCentreAllocation", "VouchersID = @key"}, {"InventoryAllocation", "VouchersID = @key"}, {"BatchAllocations", "VouchersID = @key"},
        {"BatchSerialNumbers", "BatchAllocationsID IN (SELECT BatchAllocationsID FROM BatchAllocations WHERE VouchersID = @key)"}}

    ''' <summary>
    ''' Keeps the master's row (the table's keyColumn = key) before it is deleted, on the
    ''' transaction given, else on a connection of its own.
    ''' </summary>
    Public Sub KeepMaster(ByVal table As String, ByVal keyColumn As String, ByVal key As Object, ByVal description As String, Optional ByVal transaction As SqlTransaction = Nothing)
        Keep(transaction, key, {{table, "[" & keyColumn & "] = @key"}},
             "INSERT INTO TRestoreMasterData (WindowID, TableName, Description, RowData, Export) VALUES (@WindowID, @TableName, @Description, @RowData, 1); " &
             "UPDATE TRestoreMaster SET Export = 1 WHERE WindowID = @WindowID; " &
             "INSERT INTO TRestoreMaster (WindowID, Description, Export) SELECT @WindowID, 'Masters', 1 WHERE NOT EXISTS (SELECT 1 FROM TRestoreMaster WHERE WindowID = @WindowID)",
             {"@WindowID", MastersWindowID, "@TableName", table, "@Description", description})
    End Sub

    ''' <summary>Keeps the voucher with its lines before it is deleted.</summary>
    Public Sub KeepVoucher(ByVal vouchersID As Integer)
        Keep(Nothing, vouchersID, VoucherRows,
             "INSERT INTO TCHBU (DepositDate, Amount, VoucherNumber, RowData, Export) SELECT VoucherDate, Amount, VoucherNumber, @RowData, 1 FROM Vouchers WHERE VouchersID = @key", {})
    End Sub

    ''' <summary>
    ''' Runs sql with @key, @RowData (the rows of the tables, each its own table of a data set
    ''' written with its schema) and the other names and values given in pairs.
    ''' </summary>
    Private Sub Keep(ByVal transaction As SqlTransaction, ByVal key As Object, ByVal rows As String(,), ByVal sql As String, ByVal values As Object())
        Dim cn As SqlConnection = If(transaction IsNot Nothing, transaction.Connection, New SqlConnection(SqlClientConnectionString(GetDatabase())))
        Try
            If transaction Is Nothing Then cn.Open()
            Dim ds As New DataSet
            For i As Integer = 0 To rows.GetLength(0) - 1
                Using da As New SqlDataAdapter(New SqlCommand("SELECT * FROM [" & rows(i, 0) & "] WHERE " & rows(i, 1), cn, transaction))
                    da.SelectCommand.Parameters.AddWithValue("@key", key)
                    da.Fill(ds, rows(i, 0))
                End Using
            Next
            Dim xml As New StringWriter
            ds.WriteXml(xml, XmlWriteMode.WriteSchema)
            Using cmd As New SqlCommand(sql, cn, transaction)
                cmd.Parameters.AddWithValue("@key", key)
                cmd.Parameters.AddWithValue("@RowData", xml.ToString())
                For i As Integer = 0 To values.Length - 1 Step 2
                    cmd.Parameters.AddWithValue(CStr(values(i)), values(i + 1))
                Next
                cmd.ExecuteNonQuery()
            End Using
        Finally
            If transaction Is Nothing Then cn.Dispose()
        End Try
    End Sub
End Module
