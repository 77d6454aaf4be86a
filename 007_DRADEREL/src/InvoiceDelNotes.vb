' Keeps delivery-note entries; GetSQLString writes one INVOICEDELNOTES statement per entry, Save
' runs them in one call, and GetXML serializes the list.
Imports BELMEVEL
Imports System
<Serializable()>
Public Class InvoiceDelNotes
    Inherits GenericCollection(Of IInvoiceDelNote)
    Implements IInvoiceDelNotes
    Public Shadows Function GetXML() As String Implements IInvoiceDelNotes.GetXML
        GetXML = XMLInterface.Serialize(Me)
    End Function

    Friend Sub Save(ByVal VouchersID As Int32)
        'Delete and add new collection
        TPLUSPLUS.DB.ExecuteNonQuery(GetSQLString())
    End Sub

    Friend Function GetSQLString() As SqlBatch
        Dim sqlString As New SqlBatch
        For Each invDelNote As InvoiceDelNote In Items
            ' Each statement carries the entry's own voucher ID, note text and index, in list
            ' order.
            sqlString += SqlBatch.Format(DRADERELQueries.INVOICEDELNOTES, invDelNote.VouchersID, invDelNote.ShipDeliveryNote, invDelNote.Index) + Environment.NewLine
        Next
        Return sqlString
    End Function
End Class
