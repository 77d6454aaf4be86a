' Holds excise allocations: TotalExciseQuantity adds up their quantities in memory, and
' GetSQLString writes one EXCISEALLOC statement per allocation, which Save runs in a single call.
' Validity and the order-sensitive equality operators follow the same pattern as the other
' allocation collections.
Imports BELMEVEL
Imports System
Imports System.Xml.Serialization
Imports System.Data.SqlClient
Imports TPLUSPLUS

<Serializable()>
Public Class ExciseAllocations
    Inherits GenericCollection(Of IExciseAllocation)
    Implements IExciseAllocations
    Public ReadOnly Property TotalExciseQuantity() As Decimal Implements IExciseAllocations.TotalExciseQuantity
        Get
            ' Sums ExciseQuantity over the items currently in the list with no database access; an
            ' empty list gives 0. Example: quantities 2.5 and 1.5 give 4.
            Return Me.Sum(Function(v) v.ExciseQuantity)
        End Get
    End Property

    Public Shadows Function GetXML() As String Implements IExciseAllocations.GetXML
        Return XMLInterface.Serialize(Me)
    End Function

    Public Function IsValid() As Boolean Implements IExciseAllocations.IsValid
        ' Valid only when at least one allocation is present.
        If Me.Count > 0 Then
            Return True
        End If
        Return False
    End Function

    Friend Sub Save(ByVal InventoryID As Int32)
        DB.ExecuteNonQuery(GetSQLString())
    End Sub

    Friend Function GetSQLString() As SqlBatch
        Dim sqlString As New SqlBatch
        For Each excise As ExciseAllocation In Items
            ' Each statement uses the allocation's own inventory ID, date range, description and
            ' code.
            sqlString &= SqlBatch.Format(DRADERELQueries.EXCISEALLOC, excise.InventoryID, excise.FromDate, excise.ToDate, excise.Description, excise.Code)
        Next
        Return sqlString
    End Function

    ''' <summary>
    ''' Nothing rules first, then count, then each index pair compared as Object; the same items
    ''' reordered are unequal.
    ''' </summary>
    Public Shared Operator =(ByVal V1 As ExciseAllocations, ByVal V2 As ExciseAllocations) As Boolean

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

    Public Shared Operator <>(ByVal V1 As ExciseAllocations, ByVal V2 As ExciseAllocations) As Boolean
        Return Not V1 = V2
    End Operator
End Class
