' Holds interest collection lines and turns them into INTERESTCOLLECTION statements, one per line,
' with every value taken from the line itself; Save runs that batch in one call, GetXML serializes
' the list, and the equality operators compare two lists item by item in order.
Imports BELMEVEL
Imports System
Imports System.Xml.Serialization
Imports System.Data.SqlClient
Imports TPLUSPLUS
<Serializable()>
Public Class InterestCollections
    Inherits GenericCollection(Of IInterestCollection)
    Implements IInterestCollections

    Public Shadows Function GetXML() As String Implements IInterestCollections.GetXML
        GetXML = XMLInterface.Serialize(Me)
    End Function

    Friend Sub Save(ByVal BillID As Int32, ByVal VoucherID As Int32,
                    ByVal LedgerID As Int32, ByVal BillTypeCode As Int32, ByVal BillName As String)
        TPLUSPLUS.DB.ExecuteNonQuery(GetSQLString())
    End Sub


    Friend Function GetSQLString() As SqlBatch
        Dim sqlString As New SqlBatch
        For Each intColl As InterestCollection In Items
            ' Ledger, voucher, ID, bill type, name and amount are read from each line, so lines
            ' must already carry their keys before the SQL is built.
            sqlString += SqlBatch.Format(DRADERELQueries.INTERESTCOLLECTION, intColl.LedgerID, intColl.VouchersID, intColl.ID, intColl.Billtype, intColl.Name, intColl.Amount) + Environment.NewLine
        Next
        Return sqlString
    End Function

    ''' <summary>
    ''' Both Nothing is equal, one Nothing is not, different counts are not; otherwise each index
    ''' pair is compared as Object.
    ''' </summary>
    Public Shared Operator =(ByVal V1 As InterestCollections, ByVal V2 As InterestCollections) As Boolean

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

    Public Shared Operator <>(ByVal V1 As InterestCollections, ByVal V2 As InterestCollections) As Boolean
        Return Not V1 = V2
    End Operator
End Class
