' Keeps buyer address lines; GetSQLString emits one BUYERADDRESS statement per line with its
' voucher ID, text and index, Save runs that batch in one call, and GetXML serializes the
' collection.
Imports BELMEVEL
Imports System
<Serializable()>
Public Class BuyerAddresses
    Inherits GenericCollection(Of IBuyerAddress)
    Implements IBuyerAddresses
    Public Shadows Function GetXML() As String Implements IBuyerAddresses.GetXML
        GetXML = XMLInterface.Serialize(Me)
    End Function

    Friend Sub Save(ByVal VouchersID As Int32)
        'Delete and add new collection
        TPLUSPLUS.DB.ExecuteNonQuery(GetSQLString())
    End Sub

    Friend Function GetSQLString() As SqlBatch
        Dim SQLString As New SqlBatch
        For Each ba As BuyerAddress In Items
            SQLString += SqlBatch.Format(DRADERELQueries.BUYERADDRESS, ba.VouchersID, ba.BuyerAddress, ba.Index) + Environment.NewLine
        Next
        Return SQLString
    End Function
End Class
