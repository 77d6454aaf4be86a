' Keeps quotation references; GetSQLString writes one INVOICEQUOTATIONLISTS statement per
' reference, Save runs them in one call, and GetXML serializes the list.
Imports BELMEVEL
Imports System
<Serializable()>
Public Class InvoiceQuotationLists
    Inherits GenericCollection(Of IInvoiceQuotationList)
    Implements IInvoiceQuotationLists
    Public Shadows Function GetXML() As String Implements IInvoiceQuotationLists.GetXML
        GetXML = XMLInterface.Serialize(Me)
    End Function

    Friend Sub Save(ByVal VouchersID As Int32)
        'Delete and add new collection
        TPLUSPLUS.DB.ExecuteNonQuery(GetSQLString())
    End Sub
    Friend Function GetSQLString() As SqlBatch
        Dim sqlString As New SqlBatch
        For Each invOrderList As InvoiceQuotationList In Items
            ' Voucher ID, ID, quotation number and index come from each item; an empty list yields
            ' an empty batch.
            sqlString += SqlBatch.Format(DRADERELQueries.INVOICEQUOTATIONLISTS, invOrderList.VouchersID, invOrderList.ID, invOrderList.QuotationNo, invOrderList.Index) + Environment.NewLine
        Next

        Return sqlString
    End Function
End Class
