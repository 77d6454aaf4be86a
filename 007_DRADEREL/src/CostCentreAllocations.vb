' Holds cost-centre allocations and turns them into CCALLOC statements, one per allocation,
' stamped with a currency and conversion rate chosen by the caller. Unlike the SQL builder,
' TotalAmount does not read the items in memory: it queries the saved rows of the parent voucher,
' so it needs ParentVoucher set and reflects only what is already in the database.
Imports BELMEVEL
Imports System
Imports System.Xml.Serialization
Imports System.Data.SqlClient
Imports TPLUSPLUS
<Serializable()>
Public Class CostCentreAllocations
    Inherits GenericCollection(Of ICostCentreAllocation)
    Implements ICostCentreAllocations
    Public ReadOnly Property TotalAmount() As Decimal Implements ICostCentreAllocations.TotalAmount
        Get
            ' Deemed-positive rows are matched whether the flag is stored as text or as a number;
            ' the second query takes the opposite rows. Example: positive rows 500 and 100 and a
            ' negative row of 200 give 600 - 200 = 400.
            Dim positive As Decimal = CDec(TPLUSPLUS.DB.ExecuteScalar("SELECT SUM(A.Amount) FROM CostCentreAllocation A WHERE A.Vouchersid=" & Me.ParentVoucher.PrimaryKeyID & " AND (A.DeemedPositive='true' OR A.DeemedPositive>0)"))
            Dim negative As Decimal = CDec(TPLUSPLUS.DB.ExecuteScalar("SELECT SUM(A.Amount) FROM CostCentreAllocation A WHERE A.Vouchersid=" & Me.ParentVoucher.PrimaryKeyID & " AND (A.DeemedPositive='false' OR A.DeemedPositive=0)"))
            Return positive - negative
        End Get
    End Property

    ''' <summary>
    ''' With no items the function ends without a Return, so VB gives the default False.
    ''' </summary>
    Public Function IsValid() As Boolean Implements ICostCentreAllocations.IsValid
        If Me.Count > 0 Then
            Return True
        End If
    End Function

    Public Shadows Function GetXML() As String Implements ICostCentreAllocations.GetXML
        GetXML = XMLInterface.Serialize(Me)
    End Function

    Friend Sub Save(ByVal CategoryID As Int32, ByVal VoucherID As Int32, ByVal InventoryID As Int32, ByVal CurrencyID As Int32, ByVal ConversionRate As Decimal)
        ' Currency and rate are forwarded to the SQL builder; LedgerID is left at its default 0.
        DB.ExecuteNonQuery(GetSQLString(CurrencyID, ConversionRate))
    End Sub

    Friend Function GetSQLString(ByVal CurrencyID As Int32, ByVal ConversionRate As Decimal, Optional ByVal LedgerID As Int32 = 0) As SqlBatch
        Dim sqlString As New SqlBatch
        For Each ccAlloc As CostCentreAllocation In Items
            ' Each row carries the allocation's own category, voucher, ID, amount, deemed-positive
            ' and normal-calculation flags and name, plus the caller's currency, rate and ledger.
            sqlString += SqlBatch.Format(DRADERELQueries.CCALLOC, ccAlloc.CategoryID, ccAlloc.VouchersID, ccAlloc.ID, ccAlloc.Amount, CurrencyID, ConversionRate, ccAlloc.DeemedPositive, ccAlloc.IsNormalCalculationsSet, LedgerID, ccAlloc.Name) + Environment.NewLine
        Next

        Return sqlString
    End Function

    ''' <summary>
    ''' Nothing rules first, then count, then each index pair compared as Object; the same items in
    ''' another order are unequal.
    ''' </summary>
    Public Shared Operator =(ByVal V1 As CostCentreAllocations, ByVal V2 As CostCentreAllocations) As Boolean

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

    Public Shared Operator <>(ByVal V1 As CostCentreAllocations, ByVal V2 As CostCentreAllocations) As Boolean
        Return Not V1 = V2
    End Operator
End Class
