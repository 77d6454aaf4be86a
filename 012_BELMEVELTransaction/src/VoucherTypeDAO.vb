''' <summary>
''' Reads a voucher type's settings row (table VoucherType) for VoucherTypeDetails. The reader
''' closes its connection when it is closed.
''' </summary>
Public Class VoucherTypeDAO
    Public Shared Function GetVoucherTypeDetailsByVoucherTypeID(ByVal voucherTypeID As Integer) As IDataReader
        Return ExecuteReader("SELECT * FROM VoucherType WHERE VoucherTypeID = @p0", voucherTypeID)
    End Function

    ''' <summary>The type of the voucher with that VouchersID.</summary>
    Public Shared Function GetVoucherTypeDetailsByVouchersID(ByVal vouchersID As Integer) As IDataReader
        Return ExecuteReader("SELECT vt.* FROM VoucherType vt INNER JOIN Vouchers v ON v.VoucherTypesID = vt.VoucherTypeID WHERE v.VouchersID = @p0", vouchersID)
    End Function

    Private Shared Function ExecuteReader(ByVal sql As String, ByVal id As Integer) As IDataReader
        Dim cn As New SqlClient.SqlConnection(SqlClientConnectionString(GetDatabase()))
        Dim cmd As New SqlClient.SqlCommand(sql, cn)
        cmd.Parameters.AddWithValue("@p0", id)
        cn.Open()
        Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
    End Function
End Class
