' Holds cost-category allocations and turns them, with whatever each category nests, into one SQL
' batch. GetSQLString writes each category's own VOUCHERCATEGORY row and then appends the
' statements from that category's GetSQL, passing the same currency, conversion rate and ledger,
' so child rows follow their parent. Save runs the batch; validity and ordered equality work as in
' the other allocation collections.
Imports BELMEVEL
Imports System
Imports System.Xml.Serialization
Imports System.Data.SqlClient
Imports TPLUSPLUS
<Serializable()>
Public Class CategoryAllocations
    Inherits GenericCollection(Of ICategoryAllocation)
    Implements ICategoryAllocations

    Public Shadows Function GetXML() As String Implements ICategoryAllocations.GetXML
        GetXML = XMLInterface.Serialize(Me)
    End Function

    Public Function IsValid() As Boolean Implements ICategoryAllocations.IsValid
        If Me.Count > 0 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' CurrencyID defaults to 1 and ConversionRate to 0; no ledger is passed here, so it reaches
    ''' the SQL as 0.
    ''' </summary>
    Friend Sub Save(ByVal VoucherID As Int32, ByVal InventoryID As Int32, Optional ByVal CurrencyID As Int32 = 1, Optional ByVal ConversionRate As Decimal = 0)
        DB.ExecuteNonQuery(GetSQLString(CurrencyID, ConversionRate))
    End Sub

    Friend Function GetSQLString(Optional ByVal CurrencyID As Int32 = 1, Optional ByVal ConversionRate As Decimal = 0, Optional ByVal LedgerID As Int32 = 0) As SqlBatch
        Dim sqlString As New SqlBatch
        For Each ca As CategoryAllocation In Items
            sqlString += SqlBatch.Format(DRADERELQueries.VOUCHERCATEGORY, ca.VouchersID, ca.Category, ca.Description, ca.TrackNegative, CurrencyID, ConversionRate, ca.IsNormalCalculationsSet, LedgerID, ca.CategoryID) + Environment.NewLine
            ' Placed after the category row so the nested statements follow the category they
            ' belong to in the batch.
            sqlString += ca.GetSQL(CurrencyID, ConversionRate, LedgerID)
        Next
        Return sqlString
    End Function

    ''' <summary>
    ''' Order-sensitive: Nothing rules first, then equal counts, then each pair at the same index
    ''' compared as Object.
    ''' </summary>
    Public Shared Operator =(ByVal V1 As CategoryAllocations, ByVal V2 As CategoryAllocations) As Boolean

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

    Public Shared Operator <>(ByVal V1 As CategoryAllocations, ByVal V2 As CategoryAllocations) As Boolean
        Return Not V1 = V2
    End Operator
End Class
