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

    Friend Function GetSQLString() As String
        Dim sqlString As String = ""
        For Each invordlist As InvoiceOrderList In Items
            sqlString += String.Format(DRADERELQueries.INVOICEORDERLISTS, invordlist.VouchersID, invordlist.ID, invordlist.PurchaseOrderNo,
                        invordlist.Index) + Environment.NewLine
        Next
        Return sqlString
    End Function
End Class
