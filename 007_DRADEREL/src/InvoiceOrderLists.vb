' Keeps purchase-order references; GetSQLString writes one INVOICEORDERLISTS statement per
' reference, Save runs them in one call, and GetXML serializes the list.
Imports BELMEVEL
Imports System
<Serializable()>
Public Class InvoiceOrderLists
    Inherits GenericCollection(Of IInvoiceOrderList)
    Implements IInvoiceOrderLists
    Public Shadows Function GetXML() As String Implements IInvoiceOrderLists.GetXML
        GetXML = XMLInterface.Serialize(Me)
    End Function

    Friend Sub Save(ByVal VouchersID As Int32)
        'Delete and add new collection
        TPLUSPLUS.DB.ExecuteNonQuery(GetSQLString())
    End Sub

    Friend Function GetSQLString() As SqlBatch
        Dim sqlString As New SqlBatch
        For Each invordlist As InvoiceOrderList In Items
            ' Voucher ID, ID, order number and index all come from the item, so each must have
            ' them set before the SQL is built.
            sqlString += SqlBatch.Format(DRADERELQueries.INVOICEORDERLISTS, invordlist.VouchersID, invordlist.ID, invordlist.PurchaseOrderNo,
                        invordlist.Index) + Environment.NewLine
        Next
        Return sqlString
    End Function
End Class
