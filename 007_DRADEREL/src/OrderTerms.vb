' Keeps order terms; GetSQLString writes one ORDERTERMS statement per term, Save runs them in one
' call, and GetXML serializes the list.
Imports BELMEVEL
Imports System
<Serializable()>
Public Class OrderTerms
    Inherits GenericCollection(Of IOrderTerm)
    Implements IOrderTerms
    Public Shadows Function GetXML() As String Implements IOrderTerms.GetXML
        GetXML = XMLInterface.Serialize(Me)
    End Function

    Friend Sub Save(ByVal VouchersID As Int32)
        'Delete and add new collection
        TPLUSPLUS.DB.ExecuteNonQuery(GetSQLString())
    End Sub

    Friend Function GetSQLString() As SqlBatch
        Dim sqlString As New SqlBatch
        For Each ot As OrderTerm In Items
            ' Each row carries the term's voucher ID, text and index.
            sqlString += SqlBatch.Format(DRADERELQueries.ORDERTERMS, ot.VouchersID, ot.OrderTerms, ot.Index) + Environment.NewLine
        Next
        Return sqlString
    End Function
End Class
