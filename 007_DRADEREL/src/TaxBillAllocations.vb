' Holds tax bill allocations and turns them into BILLTAXALLOC statements, one per allocation, each
' stamped with the ledger ID the caller passes; Save runs that batch in one call, and the equality
' operators compare two lists item by item in order.
Imports BELMEVEL
Imports System
Imports System.Xml.Serialization
Imports System.Data.SqlClient
Imports TPLUSPLUS
<Serializable()> _
Public Class TaxBillAllocations
    Inherits GenericCollection(Of ITaxBillAllocation)
    Implements ITaxBillAllocations
    Public Shadows Function GetXML() As String Implements ITaxBillAllocations.GetXML
        GetXML = XMLInterface.Serialize(Me)
    End Function

    Friend Sub Save(ByVal VoucherID As Int32, ByVal LedgerID As Int32)
        ' The ledger ID is the one value taken from the caller; the rest come from each
        ' allocation.
        TPLUSPLUS.DB.ExecuteNonQuery(GetSQLString(LedgerID))
    End Sub

    Friend Function GetSQLString(Optional ByVal LedgerID As Int32 = 0) As SqlBatch
        Dim Sqlstring As New SqlBatch
        For Each TaxBillAlloc As TaxBillAllocation In Items
            ' The credit period is written in its string form; an empty list yields an empty
            ' batch.
            Sqlstring += SqlBatch.Format(DRADERELQueries.BILLTAXALLOC, TaxBillAlloc.VouchersID, TaxBillAlloc.Name, TaxBillAlloc.BillType,
                        TaxBillAlloc.CreditPeriodString, TaxBillAlloc.Amount, LedgerID) + Environment.NewLine
        Next
        Return Sqlstring
    End Function

    ''' <summary>
    ''' Nothing rules first, then count, then each index pair compared as Object; the same items
    ''' reordered are unequal.
    ''' </summary>
    Public Shared Operator =(ByVal V1 As TaxBillAllocations, ByVal V2 As TaxBillAllocations) As Boolean

        'If both are nothing then return true
        If V1 Is Nothing AndAlso V2 Is Nothing Then
            Return True
        End If
        'If either of them is nothing then return false
        If V1 Is Nothing OrElse V2 Is Nothing Then
            Return False
        End If
        If Not V1.Count = V2.Count Then
            Return False
        End If
        For i As Integer = 0 To V1.Count - 1
            If Not (CObj(V1(i)) = CObj(V2(i))) Then
                Return False
            End If
        Next
        Return True
    End Operator

    Public Shared Operator <>(ByVal V1 As TaxBillAllocations, ByVal V2 As TaxBillAllocations) As Boolean
        Return Not V1 = V2
    End Operator
End Class
