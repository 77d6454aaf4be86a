' Holds a voucher's addresses and turns them into one SQL batch, with a VOUCHERADDRESS statement
' per address in list order, which Save runs. GetXML serializes the whole collection.
Imports BELMEVEL
Imports System
<Serializable()>
Public Class Addresses
    Inherits GenericCollection(Of IAddress)
    Implements IAddresses
    Public Shadows Function GetXML() As String Implements IAddresses.GetXML
        GetXML = XMLInterface.Serialize(Me)
    End Function

    Friend Sub Save(ByVal VouchersID As Int32)
        'Delete and add new collection
        TPLUSPLUS.DB.ExecuteNonQuery(GetSQLString())
    End Sub

    Friend Function GetSQLString() As SqlBatch
        Dim sqlString As New SqlBatch
        For Each a As Address In Items
            ' Each statement carries the address's voucher, text and position.
            sqlString += SqlBatch.Format(DRADERELQueries.VOUCHERADDRESS, a.VouchersID, a.Value, a.Index) + Environment.NewLine
        Next a
        Return sqlString

    End Function
End Class
